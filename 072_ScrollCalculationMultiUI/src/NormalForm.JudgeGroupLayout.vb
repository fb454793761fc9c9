' Chooses which judgement group (XY, XYT, XYL, UVW or UVWR) the form shows for the current unit,
' and arranges the rows inside it. The choice comes from the unit's data identifier (stage, robot
' or anything else) and from integer settings read through UnitDataN, such as machineType,
' thetaType, moveAxis, measureType and robotApplicationMode. Every group is hidden first and then
' at most one is shown, resized and rearranged. chkRefSetting is then moved just below that group,
' and the limit inputs are enabled or disabled from referenceSetting. After the layout is
' finished, changeDataIdent and ExpressionRefresh run with the resolved identifier and type
' values.
Option Strict Off
Option Explicit On

Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm


#Region "Event"

#Region "画面起動初期値設定"

    ''' <summary>
    ''' Rebuilds the judgement area from the unit settings on every call; it depends only on
    ''' UnitDataN and the form's controls, and returns nothing. Controls that a branch does not
    ''' touch keep whatever visibility, location and size they had before.
    ''' </summary>
    Private Sub RefCtrlJudge()
        ' Only one of machineType and roboAppType is assigned on any path, and an unassigned local
        ' stays at 0. ExpressionRefresh therefore gets roboAppType 0 on the stage path and
        ' machineType 0 on the robot and fallback paths.
        Dim machineType As Integer
        Dim thetaType As Integer
        Dim roboAppType As Integer
        ' True only when referenceSetting is 0. It drives the Enabled state of most limit inputs
        ' below; a few hidden inputs are forced to True instead.
        Dim ToolenableFlg As Boolean

        Dim tempSceneNo As Integer
        Dim tempUnitNo As Integer
        Dim tempDataIdent As String
        ' A sceneNo of -1 selects the one-argument GetUnitItemIdent overload, which uses the unit
        ' number alone; any other value looks the identifier up by scene and unit together.
        tempSceneNo = UnitDataN("sceneNo")
        tempUnitNo = UnitDataN("unitNo")
        If tempSceneNo = -1 Then
            tempDataIdent = GetUnitItemIdent(tempUnitNo)
        Else
            tempDataIdent = GetUnitItemIdent(tempSceneNo, tempUnitNo)
        End If

        ' Any nonzero referenceSetting disables the limit inputs, not only 1.
        If UnitDataN("referenceSetting") = 0 Then
            ToolenableFlg = True
        Else
            ToolenableFlg = False
        End If


        ' Hiding all five groups first makes repeated calls safe: a group shown for an earlier
        ' setting cannot stay visible beside the new one. If no case matches, no group is shown at
        ' all.
        grpJudgeXY.Visible = False
        grpJudgeXYT.Visible = False
        grpJudgeXYL.Visible = False
        grpJudgeUVW.Visible = False
        grpJudgeUVWR.Visible = False

        ' The identifier decides which settings are read next. Stage data branches on machineType
        ' and robot data on the same machineType key, held as roboAppType. Any other identifier
        ' falls back to the XYT group with no rearrangement.
        Select Case tempDataIdent
            Case STAGEDATA_NAME
                machineType = UnitDataN("machineType")
                Select Case machineType
                    ' Stage machine types 0 and 7 share the XY group. Type 0 always shows both the
                    ' X and Y rows, while type 7 shows only one axis row, chosen by moveAxis.
                    Case 0, 7
                        grpJudgeXY.Visible = True
                        ' measureType 0 hides the deviation row and uses the shorter height. Any
                        ' other value shows the row and uses the taller height, which the moveAxis
                        ' branches for type 7 may override below.
                        If UnitDataN("measureType") = 0 Then
                            grpJudgeXY.Height = HEIGHT_XY
                            lblUpperDiviationXY.Visible = False
                            lblDiviationMaxXY.Visible = False
                            numUpperDiviationXY.Visible = False
                        Else
                            grpJudgeXY.Height = HEIGHT_XYM
                            lblUpperDiviationXY.Visible = True
                            lblDiviationMaxXY.Visible = True
                            numUpperDiviationXY.Visible = True
                        End If
                        ' Places the checkbox 6 pixels below the group's bottom edge; for a group
                        ' at Top 20 with Height 100 its Y becomes 126. It is computed before the
                        ' type 7 branches may reset Height to HEIGHT_XORY, so its position follows
                        ' the measureType height.
                        chkRefSetting.Location = New Point(LOCATION_LMTT, grpJudgeXY.Top + grpJudgeXY.Height + 6)

                        Dim moveAxis As Integer
                        moveAxis = UnitDataN("moveAxis")
                        ' Type 0 puts the Y row on the second slot (LOCATION_Y) and the deviation
                        ' row on the third (LOCATION_T), undoing any one-axis layout left by an
                        ' earlier type 7 call.
                        If machineType = 0 Then
                            LabelEx51.Visible = True
                            lblMovingX2.Visible = True
                            lmtXYMoveX.Visible = True
                            LabelEx50.Location = New Point(13, LOCATION_Y)
                            lblMovingY2.Location = New Point(155, LOCATION_Y)
                            lmtXYMoveY.Location = New Point(106, LOCATION_LMTY)
                            LabelEx50.Visible = True
                            lblMovingY2.Visible = True
                            lmtXYMoveY.Visible = True

                            lblUpperDiviationXY.Location = New Point(13, LOCATION_T)
                            lblDiviationMaxXY.Location = New Point(LOCATION_T, LOCATION_T)
                            numUpperDiviationXY.Location = New Point(222, LOCATION_LMTT)
                        End If
                        ' Type 7 with moveAxis 0 keeps only the X row. The deviation row moves up
                        ' into the Y slot and the group shrinks to HEIGHT_XORY. The hidden Y input
                        ' is forced enabled rather than following ToolenableFlg.
                        If machineType = 7 And moveAxis = 0 Then
                            lmtXYMoveY.Enabled = True
                            LabelEx51.Visible = True
                            lblMovingX2.Visible = True
                            lmtXYMoveX.Visible = True
                            LabelEx50.Visible = False
                            lblMovingY2.Visible = False
                            lmtXYMoveY.Visible = False
                            lblUpperDiviationXY.Location = New Point(13, LOCATION_Y)
                            lblDiviationMaxXY.Location = New Point(LOCATION_T, LOCATION_Y)
                            numUpperDiviationXY.Location = New Point(222, LOCATION_LMTY)
                            grpJudgeXY.Height = HEIGHT_XORY
                        Else
                            ' Runs for type 0 and for type 7 with any moveAxis other than 0, so in
                            ' the moveAxis 1 layout the visible Y input follows the reference
                            ' flag.
                            lmtXYMoveY.Enabled = ToolenableFlg
                        End If
                        ' Type 7 with moveAxis 1 hides the X row and moves the Y row into the
                        ' first slot (LOCATION_X), with the deviation row under it in the Y slot.
                        ' For a moveAxis that is neither 0 nor 1, neither branch changes
                        ' visibility or location.
                        If machineType = 7 And moveAxis = 1 Then
                            lmtXYMoveX.Enabled = True
                            LabelEx51.Visible = False
                            lblMovingX2.Visible = False
                            lmtXYMoveX.Visible = False
                            LabelEx50.Location = New Point(13, LOCATION_X)
                            lblMovingY2.Location = New Point(155, LOCATION_X)
                            lmtXYMoveY.Location = New Point(106, LOCATION_LMTX)
                            LabelEx50.Visible = True
                            lblMovingY2.Visible = True
                            lmtXYMoveY.Visible = True
                            lblUpperDiviationXY.Location = New Point(13, LOCATION_Y)
                            lblDiviationMaxXY.Location = New Point(LOCATION_T, LOCATION_Y)
                            numUpperDiviationXY.Location = New Point(222, LOCATION_LMTY)
                            grpJudgeXY.Height = HEIGHT_XORY
                        Else
                            ' Runs for type 0 and for type 7 with moveAxis other than 1; in the
                            ' moveAxis 0 layout this is the visible X input.
                            lmtXYMoveX.Enabled = ToolenableFlg
                        End If

                    ' Machine types 1, 2, 5 and 6 carry a theta-like axis. thetaType 0 selects the
                    ' XYT group and 1 selects the XYL group; any other thetaType leaves every
                    ' group hidden.
                    Case 1, 2, 5, 6
                        thetaType = UnitDataN("thetaType")
                        ' thetaType 0 uses the XYT group. Its layout follows the same three-way
                        ' pattern as XY: full layout for types 1 and 2, and a one-axis layout for
                        ' types 5 and 6 chosen by moveAxis.
                        If thetaType = 0 Then
                            grpJudgeXYT.Visible = True
                            If UnitDataN("measureType") = 0 Then
                                grpJudgeXYT.Height = HEIGHT_XYT
                                lblUpperDiviationXYT.Visible = False
                                lblDiviationMaxXYT.Visible = False
                                numUpperDiviationXYT.Visible = False
                            Else
                                grpJudgeXYT.Height = HEIGHT_XYTM
                                lblUpperDiviationXYT.Visible = True
                                lblDiviationMaxXYT.Visible = True
                                numUpperDiviationXYT.Visible = True
                            End If
                            ' Uses the height set from measureType. The 5/6 branches below may
                            ' later reset Height to HEIGHT_XYT without moving the checkbox again.
                            chkRefSetting.Location = New Point(LOCATION_LMTT, grpJudgeXYT.Top + grpJudgeXYT.Height + 6)

                            Dim moveAxis As Integer
                            moveAxis = UnitDataN("moveAxis")
                            ' Types 1 and 2 show all three axis rows in slots X, Y and T, with the
                            ' deviation row in the fourth slot (LOCATION_M). Every location is set
                            ' explicitly, so a layout left by a type 5 or 6 call is fully undone.
                            If machineType = 2 Or machineType = 1 Then
                                LabelEx32.Visible = True
                                lblMovingX3.Visible = True
                                lmtXYTMoveX.Visible = True
                                LabelEx32.Location = New Point(13, LOCATION_X)
                                lblMovingX3.Location = New Point(155, LOCATION_X)
                                lmtXYTMoveX.Location = New Point(106, LOCATION_LMTX)
                                LabelEx26.Visible = True
                                lblMovingY3.Visible = True
                                lmtXYTMoveY.Visible = True
                                LabelEx26.Location = New Point(13, LOCATION_Y)
                                lblMovingY3.Location = New Point(155, LOCATION_Y)
                                lmtXYTMoveY.Location = New Point(106, LOCATION_LMTY)
                                LabelEx25.Visible = True
                                lblMoveTheta.Visible = True
                                lmtXYTMoveT.Visible = True
                                LabelEx25.Location = New Point(13, LOCATION_T)
                                lblMoveTheta.Location = New Point(155, LOCATION_T)
                                lmtXYTMoveT.Location = New Point(106, LOCATION_LMTT)

                                lblUpperDiviationXYT.Location = New Point(13, LOCATION_M)
                                lblDiviationMaxXYT.Location = New Point(LOCATION_T, LOCATION_M)
                                numUpperDiviationXYT.Location = New Point(222, LOCATION_LMTM)
                            End If
                            ' Types 5 and 6 with moveAxis 0 drop the Y row, lift the theta row
                            ' into the Y slot and the deviation row into the T slot. Height
                            ' becomes HEIGHT_XYT even when measureType chose HEIGHT_XYTM, because
                            ' one row fewer is shown.
                            If (machineType = 6 Or machineType = 5) And moveAxis = 0 Then
                                lmtXYTMoveY.Enabled = True
                                LabelEx32.Visible = True
                                lblMovingX3.Visible = True
                                lmtXYTMoveX.Visible = True
                                LabelEx32.Location = New Point(13, LOCATION_X)
                                lblMovingX3.Location = New Point(155, LOCATION_X)
                                lmtXYTMoveX.Location = New Point(106, LOCATION_LMTX)
                                LabelEx26.Visible = False
                                lblMovingY3.Visible = False
                                lmtXYTMoveY.Visible = False
                                LabelEx25.Visible = True
                                lblMoveTheta.Visible = True
                                lmtXYTMoveT.Visible = True
                                LabelEx25.Location = New Point(13, LOCATION_Y)
                                lblMoveTheta.Location = New Point(155, LOCATION_Y)
                                lmtXYTMoveT.Location = New Point(106, LOCATION_LMTY)
                                lblUpperDiviationXYT.Location = New Point(13, LOCATION_T)
                                lblDiviationMaxXYT.Location = New Point(LOCATION_T, LOCATION_T)
                                numUpperDiviationXYT.Location = New Point(222, LOCATION_LMTT)
                                grpJudgeXYT.Height = HEIGHT_XYT
                            Else
                                ' Also covers types 1 and 2, so their Y input follows the
                                ' reference flag.
                                lmtXYTMoveY.Enabled = ToolenableFlg
                            End If
                            ' Types 5 and 6 with moveAxis 1 drop the X row and move the Y row into
                            ' the first slot; theta and deviation shift up in the same way as in
                            ' the moveAxis 0 case.
                            If (machineType = 6 Or machineType = 5) And moveAxis = 1 Then
                                lmtXYTMoveX.Enabled = True
                                LabelEx32.Visible = False
                                lblMovingX3.Visible = False
                                lmtXYTMoveX.Visible = False
                                LabelEx26.Visible = True
                                lblMovingY3.Visible = True
                                lmtXYTMoveY.Visible = True
                                LabelEx26.Location = New Point(13, LOCATION_X)
                                lblMovingY3.Location = New Point(155, LOCATION_X)
                                lmtXYTMoveY.Location = New Point(106, LOCATION_LMTX)
                                LabelEx25.Visible = True
                                lblMoveTheta.Visible = True
                                lmtXYTMoveT.Visible = True
                                LabelEx25.Location = New Point(13, LOCATION_Y)
                                lblMoveTheta.Location = New Point(155, LOCATION_Y)
                                lmtXYTMoveT.Location = New Point(106, LOCATION_LMTY)
                                lblUpperDiviationXYT.Location = New Point(13, LOCATION_T)
                                lblDiviationMaxXYT.Location = New Point(LOCATION_T, LOCATION_T)
                                numUpperDiviationXYT.Location = New Point(222, LOCATION_LMTT)
                                grpJudgeXYT.Height = HEIGHT_XYT
                            Else
                                lmtXYTMoveX.Enabled = ToolenableFlg
                            End If
                            ' In the XYT group the theta limit always follows the reference flag,
                            ' whatever the machine type or moveAxis.
                            lmtXYTMoveT.Enabled = ToolenableFlg
                        ElseIf thetaType = 1 Then
                            ' thetaType 1 uses the XYL group with its own controls but the same
                            ' slots and branch structure as XYT. With measureType 0 it uses
                            ' HEIGHT_XYT as well, not a separate constant.
                            grpJudgeXYL.Visible = True
                            If UnitDataN("measureType") = 0 Then
                                grpJudgeXYL.Height = HEIGHT_XYT
                                lblUpperDiviationXYL.Visible = False
                                lblDiviationMaxXYL.Visible = False
                                numUpperDiviationXYL.Visible = False
                            Else
                                grpJudgeXYL.Height = HEIGHT_XYTM
                                lblUpperDiviationXYL.Visible = True
                                lblDiviationMaxXYL.Visible = True
                                numUpperDiviationXYL.Visible = True
                            End If
                            ' Like the XYT case, the checkbox follows the measureType height, even
                            ' if the 5/6 branches shrink the group afterwards.
                            chkRefSetting.Location = New Point(LOCATION_LMTT, grpJudgeXYL.Top + grpJudgeXYL.Height + 6)

                            Dim moveAxis As Integer
                            moveAxis = UnitDataN("moveAxis")
                            ' Types 1 and 2 show the X, Y and L rows in the first three slots and
                            ' the deviation row in the fourth.
                            If machineType = 2 Or machineType = 1 Then
                                LabelEx15.Visible = True
                                lblMovingX1.Visible = True
                                lmtXYLMoveX.Visible = True
                                LabelEx15.Location = New Point(13, LOCATION_X)
                                lblMovingX1.Location = New Point(155, LOCATION_X)
                                lmtXYLMoveX.Location = New Point(106, LOCATION_LMTX)
                                LabelEx14.Visible = True
                                lblMovingY1.Visible = True
                                lmtXYLMoveY.Visible = True
                                LabelEx14.Location = New Point(13, LOCATION_Y)
                                lblMovingY1.Location = New Point(155, LOCATION_Y)
                                lmtXYLMoveY.Location = New Point(106, LOCATION_LMTY)
                                LabelEx13.Visible = True
                                lblMoveLinearTheta.Visible = True
                                lmtXYLMoveL.Visible = True
                                LabelEx13.Location = New Point(13, LOCATION_T)
                                lblMoveLinearTheta.Location = New Point(155, LOCATION_T)
                                lmtXYLMoveL.Location = New Point(106, LOCATION_LMTT)

                                lblUpperDiviationXYL.Location = New Point(13, LOCATION_M)
                                lblDiviationMaxXYL.Location = New Point(LOCATION_T, LOCATION_M)
                                numUpperDiviationXYL.Location = New Point(222, LOCATION_LMTM)
                            End If
                            ' moveAxis 0 hides the Y row and forces its input enabled; the L row
                            ' moves into the Y slot and the deviation row into the T slot.
                            If (machineType = 6 Or machineType = 5) And moveAxis = 0 Then
                                lmtXYLMoveY.Enabled = True
                                LabelEx15.Visible = True
                                lblMovingX1.Visible = True
                                lmtXYLMoveX.Visible = True
                                LabelEx15.Location = New Point(13, LOCATION_X)
                                lblMovingX1.Location = New Point(155, LOCATION_X)
                                lmtXYLMoveX.Location = New Point(106, LOCATION_LMTX)
                                LabelEx14.Visible = False
                                lblMovingY1.Visible = False
                                lmtXYLMoveY.Visible = False
                                LabelEx13.Visible = True
                                lblMoveLinearTheta.Visible = True
                                lmtXYLMoveL.Visible = True
                                LabelEx13.Location = New Point(13, LOCATION_Y)
                                lblMoveLinearTheta.Location = New Point(155, LOCATION_Y)
                                lmtXYLMoveL.Location = New Point(106, LOCATION_LMTY)
                                lblUpperDiviationXYL.Location = New Point(13, LOCATION_T)
                                lblDiviationMaxXYL.Location = New Point(LOCATION_T, LOCATION_T)
                                numUpperDiviationXYL.Location = New Point(222, LOCATION_LMTT)
                                grpJudgeXYL.Height = HEIGHT_XYT
                            Else
                                lmtXYLMoveY.Enabled = ToolenableFlg
                            End If
                            ' moveAxis 1 hides the X row and forces its input enabled; the Y row
                            ' moves into the first slot.
                            If (machineType = 6 Or machineType = 5) And moveAxis = 1 Then
                                lmtXYLMoveX.Enabled = True
                                LabelEx15.Visible = False
                                lblMovingX1.Visible = False
                                lmtXYLMoveX.Visible = False
                                LabelEx14.Visible = True
                                lblMovingY1.Visible = True
                                lmtXYLMoveY.Visible = True
                                LabelEx14.Location = New Point(13, LOCATION_X)
                                lblMovingY1.Location = New Point(155, LOCATION_X)
                                lmtXYLMoveY.Location = New Point(106, LOCATION_LMTX)
                                LabelEx13.Visible = True
                                lblMoveLinearTheta.Visible = True
                                lmtXYLMoveL.Visible = True
                                LabelEx13.Location = New Point(13, LOCATION_Y)
                                lblMoveLinearTheta.Location = New Point(155, LOCATION_Y)
                                lmtXYLMoveL.Location = New Point(106, LOCATION_LMTY)
                                lblUpperDiviationXYL.Location = New Point(13, LOCATION_T)
                                lblDiviationMaxXYL.Location = New Point(LOCATION_T, LOCATION_T)
                                numUpperDiviationXYL.Location = New Point(222, LOCATION_LMTT)
                                grpJudgeXYL.Height = HEIGHT_XYT
                            Else
                                lmtXYLMoveX.Enabled = ToolenableFlg
                            End If
                            ' The L limit follows the reference flag in every XYL layout.
                            lmtXYLMoveL.Enabled = ToolenableFlg
                        End If

                    ' Type 3 shows the UVW group with no per-row rearrangement. Only the deviation
                    ' row, the height and the three limit inputs change, with HEIGHT_XYT or
                    ' HEIGHT_XYTM used for height.
                    Case 3
                        grpJudgeUVW.Visible = True
                        If UnitDataN("measureType") = 0 Then
                            grpJudgeUVW.Height = HEIGHT_XYT
                            lblUpperDiviationUVW.Visible = False
                            lblDiviationMaxUVW.Visible = False
                            numUpperDiviationUVW.Visible = False
                        Else
                            grpJudgeUVW.Height = HEIGHT_XYTM
                            lblUpperDiviationUVW.Visible = True
                            lblDiviationMaxUVW.Visible = True
                            numUpperDiviationUVW.Visible = True
                        End If
                        chkRefSetting.Location = New Point(LOCATION_LMTT, grpJudgeUVW.Top + grpJudgeUVW.Height + 6)
                        lmtUVWMoveU.Enabled = ToolenableFlg
                        lmtUVWMoveV.Enabled = ToolenableFlg
                        lmtUVWMoveW.Enabled = ToolenableFlg

                    ' Type 4 shows the UVWR group with its own height constants and four limit
                    ' inputs, all following the reference flag.
                    Case 4
                        grpJudgeUVWR.Visible = True
                        If UnitDataN("measureType") = 0 Then
                            grpJudgeUVWR.Height = HEIGHT_UVWR
                            lblUpperDiviationUVWR.Visible = False
                            lblDiviationMaxUVWR.Visible = False
                            numUpperDiviationUVWR.Visible = False
                        Else
                            grpJudgeUVWR.Height = HEIGHT_UVWRM
                            lblUpperDiviationUVWR.Visible = True
                            lblDiviationMaxUVWR.Visible = True
                            numUpperDiviationUVWR.Visible = True
                        End If
                        chkRefSetting.Location = New Point(LOCATION_LMTT, grpJudgeUVWR.Top + grpJudgeUVWR.Height + 6)
                        lmtUVWRMoveU.Enabled = ToolenableFlg
                        lmtUVWRMoveV.Enabled = ToolenableFlg
                        lmtUVWRMoveW.Enabled = ToolenableFlg
                        lmtUVWRMoveR.Enabled = ToolenableFlg

                End Select
            ' For robot data the same machineType key is read as roboAppType. Values other than 0,
            ' 1 and 2 show no group.
            Case ROBOTDATA_NAME
                roboAppType = UnitDataN("machineType")

                Select Case roboAppType
                    ' Uses the same XY layout as stage type 0: X and Y rows in the first two slots
                    ' and the deviation row in the third. Here both limits are enabled from the
                    ' flag before the rows are placed.
                    Case 0 '計測のみ
                        grpJudgeXY.Visible = True
                        If UnitDataN("measureType") = 0 Then
                            grpJudgeXY.Height = HEIGHT_XY
                            lblUpperDiviationXY.Visible = False
                            lblDiviationMaxXY.Visible = False
                            numUpperDiviationXY.Visible = False
                        Else
                            grpJudgeXY.Height = HEIGHT_XYM
                            lblUpperDiviationXY.Visible = True
                            lblDiviationMaxXY.Visible = True
                            numUpperDiviationXY.Visible = True
                        End If
                        chkRefSetting.Location = New Point(LOCATION_LMTT, grpJudgeXY.Top + grpJudgeXY.Height + 6)
                        lmtXYMoveX.Enabled = ToolenableFlg
                        lmtXYMoveY.Enabled = ToolenableFlg

                        LabelEx51.Visible = True
                        lblMovingX2.Visible = True
                        lmtXYMoveX.Visible = True
                        LabelEx50.Location = New Point(13, LOCATION_Y)
                        lblMovingY2.Location = New Point(155, LOCATION_Y)
                        lmtXYMoveY.Location = New Point(106, LOCATION_LMTY)
                        LabelEx50.Visible = True
                        lblMovingY2.Visible = True
                        lmtXYMoveY.Visible = True
                        lblUpperDiviationXY.Location = New Point(13, LOCATION_T)
                        lblDiviationMaxXY.Location = New Point(LOCATION_T, LOCATION_T)
                        numUpperDiviationXY.Location = New Point(222, LOCATION_LMTT)

                    ' Shows the XYT group. Height and deviation-row visibility are only updated
                    ' when robotApplicationMode is 0.
                    Case 1 '移載

                        grpJudgeXYT.Visible = True
                        Dim APPorMOVE As Integer
                        APPorMOVE = UnitDataN("robotApplicationMode")
                        ' With any other robotApplicationMode the group keeps the height and
                        ' deviation-row visibility from the previous call or from the designer.
                        ' The checkbox below is placed from that retained height.
                        If APPorMOVE = 0 Then
                            If UnitDataN("measureType") = 0 Then
                                grpJudgeXYT.Height = HEIGHT_XYT
                                lblUpperDiviationXYT.Visible = False
                                lblDiviationMaxXYT.Visible = False
                                numUpperDiviationXYT.Visible = False
                            Else
                                grpJudgeXYT.Height = HEIGHT_XYTM
                                lblUpperDiviationXYT.Visible = True
                                lblDiviationMaxXYT.Visible = True
                                numUpperDiviationXYT.Visible = True
                            End If
                        End If

                        ' All three XYT limits follow the reference flag here; no input is forced
                        ' enabled as in the stage one-axis layouts.
                        chkRefSetting.Location = New Point(LOCATION_LMTT, grpJudgeXYT.Top + grpJudgeXYT.Height + 6)
                        lmtXYTMoveX.Enabled = ToolenableFlg
                        lmtXYTMoveY.Enabled = ToolenableFlg
                        lmtXYTMoveT.Enabled = ToolenableFlg

                        ' Rebuilds the full three-row layout (X, Y, T plus deviation in the fourth
                        ' slot), so any one-axis arrangement left by an earlier stage type 5 or 6
                        ' call is reset.
                        LabelEx32.Visible = True
                        lblMovingX3.Visible = True
                        lmtXYTMoveX.Visible = True
                        LabelEx32.Location = New Point(13, LOCATION_X)
                        lblMovingX3.Location = New Point(155, LOCATION_X)
                        lmtXYTMoveX.Location = New Point(106, LOCATION_LMTX)
                        LabelEx26.Visible = True
                        lblMovingY3.Visible = True
                        lmtXYTMoveY.Visible = True
                        LabelEx26.Location = New Point(13, LOCATION_Y)
                        lblMovingY3.Location = New Point(155, LOCATION_Y)
                        lmtXYTMoveY.Location = New Point(106, LOCATION_LMTY)
                        LabelEx25.Visible = True
                        lblMoveTheta.Visible = True
                        lmtXYTMoveT.Visible = True
                        LabelEx25.Location = New Point(13, LOCATION_T)
                        lblMoveTheta.Location = New Point(155, LOCATION_T)
                        lmtXYTMoveT.Location = New Point(106, LOCATION_LMTT)

                        lblUpperDiviationXYT.Location = New Point(13, LOCATION_M)
                        lblDiviationMaxXYT.Location = New Point(LOCATION_T, LOCATION_M)
                        numUpperDiviationXYT.Location = New Point(222, LOCATION_LMTM)

                    ' Same XYT layout as the robot Case 1, except that measureType is applied
                    ' unconditionally.
                    Case 2 '回転

                        grpJudgeXYT.Visible = True
                        If UnitDataN("measureType") = 0 Then
                            grpJudgeXYT.Height = HEIGHT_XYT
                            lblUpperDiviationXYT.Visible = False
                            lblDiviationMaxXYT.Visible = False
                            numUpperDiviationXYT.Visible = False
                        Else
                            grpJudgeXYT.Height = HEIGHT_XYTM
                            lblUpperDiviationXYT.Visible = True
                            lblDiviationMaxXYT.Visible = True
                            numUpperDiviationXYT.Visible = True
                        End If
                        ' The height here always comes from measureType, so the checkbox sits
                        ' below either HEIGHT_XYT or HEIGHT_XYTM.
                        chkRefSetting.Location = New Point(LOCATION_LMTT, grpJudgeXYT.Top + grpJudgeXYT.Height + 6)
                        lmtXYTMoveX.Enabled = ToolenableFlg
                        lmtXYTMoveY.Enabled = ToolenableFlg
                        lmtXYTMoveT.Enabled = ToolenableFlg
                        LabelEx32.Visible = True
                        lblMovingX3.Visible = True
                        lmtXYTMoveX.Visible = True
                        LabelEx32.Location = New Point(13, LOCATION_X)
                        lblMovingX3.Location = New Point(155, LOCATION_X)
                        lmtXYTMoveX.Location = New Point(106, LOCATION_LMTX)
                        LabelEx26.Visible = True
                        lblMovingY3.Visible = True
                        lmtXYTMoveY.Visible = True
                        LabelEx26.Location = New Point(13, LOCATION_Y)
                        lblMovingY3.Location = New Point(155, LOCATION_Y)
                        lmtXYTMoveY.Location = New Point(106, LOCATION_LMTY)
                        LabelEx25.Visible = True
                        lblMoveTheta.Visible = True
                        lmtXYTMoveT.Visible = True
                        LabelEx25.Location = New Point(13, LOCATION_T)
                        lblMoveTheta.Location = New Point(155, LOCATION_T)
                        lmtXYTMoveT.Location = New Point(106, LOCATION_LMTT)

                        lblUpperDiviationXYT.Location = New Point(13, LOCATION_M)
                        lblDiviationMaxXYT.Location = New Point(LOCATION_T, LOCATION_M)
                        numUpperDiviationXYT.Location = New Point(222, LOCATION_LMTM)

                End Select

            ' Identifiers other than stage and robot fall back to the XYT group at its current
            ' height, with no row or deviation-row changes. Only the three limits and the checkbox
            ' are updated.
            Case Else

                grpJudgeXYT.Visible = True
                chkRefSetting.Location = New Point(LOCATION_LMTT, grpJudgeXYT.Top + grpJudgeXYT.Height + 6)
                lmtXYTMoveX.Enabled = ToolenableFlg
                lmtXYTMoveY.Enabled = ToolenableFlg
                lmtXYTMoveT.Enabled = ToolenableFlg
        End Select

        ' Both follow-up calls run after every branch, including those that leave all groups
        ' hidden.
        changeDataIdent()

        ' Receives the identifier that was resolved from sceneNo and unitNo, together with both
        ' type values. Only the value that matches the chosen branch was read from UnitDataN; the
        ' other stays 0.
        ExpressionRefresh(tempDataIdent, machineType, roboAppType)

    End Sub

#End Region


#End Region


#Region "Function"

#End Region


End Class
