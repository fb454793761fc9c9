' Switches the reference-coordinate judgement panel of NormalForm to match the current unit.
' RefCtrlJudge reads the unit's scene and unit numbers through UnitDataN and resolves the unit
' identifier with GetUnitItemIdent. It then shows at most one group box, chosen by that
' identifier, the machine or robot type, the theta type and the drive axis. Inside that group it
' moves, shows or hides individual axis rows and sets each limit input's Enabled state, mostly
' from the referenceSetting flag. It moves chkReferenceSetting beneath the shown group and
' finishes by calling changeDataIdent and ExpressionRefresh with the values it resolved.
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Must run once UnitDataN holds the current unit's values, because every decision reads from
    ''' it. Only the six group boxes are reset at the start. Row visibility, row locations and group
    ''' heights set by an earlier call stay as they were unless the branch taken here sets them
    ''' again.
    ''' </summary>
    Private Sub RefCtrlJudge()
        Dim intMachineType As Integer
        Dim intRobotType As Integer
        Dim intThetaType As Integer
        '機種によって参照座標系選択の切り替えを行う。

        Dim intMoveAxis As Integer
        Dim intSceneNo As Integer
        Dim intUnitNo As Integer
        Dim strIdent As String
        Dim boolSetting As Boolean

        ' A sceneNo of -1 selects the unit-only GetUnitItemIdent overload below. Any other value
        ' is passed together with unitNo.
        intSceneNo = UnitDataN("sceneNo")
        intUnitNo = UnitDataN("unitNo")

        'シーン番号があるか判定、ユニットの取得（STAGEDATA,ROBOTDATA）
        If intSceneNo = -1 Then
            strIdent = GetUnitItemIdent(intUnitNo)
        Else
            strIdent = GetUnitItemIdent(intSceneNo, intUnitNo)
        End If

        ' boolSetting becomes the Enabled value for every limit input that the drive-axis branches
        ' do not force on. A referenceSetting of 0 gives True and any other value gives False.
        If UnitDataN("referenceSetting") = 0 Then '参照設定「しない」の時（行追加の時は「しない」）
            boolSetting = True
        Else '参照設定「する」の時
            boolSetting = False
        End If

        '参照座標系のユーザー入力欄を非表示にする
        grpJudgeXY.Visible = False
        grpJudgeXYT.Visible = False
        grpJudgeXYL.Visible = False
        grpJudgeUVW.Visible = False
        grpJudgeUVWR.Visible = False
        grpJudgeXYZWPR.Visible = False

        '駆動軸を取得
        intMoveAxis = UnitDataN("moveAxis")
        '機種とシーン番号の取得に応じてユーザー入力欄の表示が決まる
        If strIdent = STAGEDATA_NAME Then '現在選択されているノードがSTAGEDATAの場合

            ' A machineType outside 0 to 7 matches no Case. In that case every group stays hidden
            ' and chkReferenceSetting keeps its previous location.
            intMachineType = UnitDataN("machineType")
            Select Case intMachineType

                Case 0, 7          'XYの場合
                    grpJudgeXY.Visible = True
                    ' The checkbox goes 6 pixels below the group's bottom edge, using the Height
                    ' the group has at this moment, before this branch assigns a new Height
                    ' further down. For example, a Top of 20 and a Height of 100 put it at Y 126
                    ' even if the group is resized afterwards.
                    chkReferenceSetting.Location = New Point(LOCATION_LMTT, grpJudgeXY.Top + grpJudgeXY.Height + 6)

                    ' For type 0 both rows are laid out at their normal X and Y positions. The
                    ' Enabled = True set here is replaced by boolSetting in the Else branches of
                    ' the two type 7 checks that follow, so on type 0 both inputs end up following
                    ' referenceSetting.
                    If intMachineType = 0 Then  'マニピュレータだったら、Ｙ軸も表示（IK時以外は両方表示）
                        lmtXYMoveX.Enabled = True
                        LabelEx51.Visible = True
                        lblMovingX2.Visible = True
                        lmtXYMoveX.Visible = True

                        lmtXYMoveY.Enabled = True
                        LabelEx50.Location = New Point(13, LOCATION_Y)
                        lblMovingY2.Location = New Point(155, LOCATION_Y)
                        lmtXYMoveY.Location = New Point(106, LOCATION_LMTY)
                        LabelEx50.Visible = True
                        lblMovingY2.Visible = True
                        lmtXYMoveY.Visible = True

                        grpJudgeXY.Height = 122
                    End If

                    'ロボットで駆動軸がY軸ならば
                    If intMachineType = 7 And intMoveAxis = 0 Then
                        ' With moveAxis 0 on type 7, only the X row stays visible and the group
                        ' shrinks to HEIGHT_XORY. The hidden Y input is enabled, while the visible
                        ' X input receives boolSetting from the Else of the next check.
                        lmtXYMoveY.Enabled = True
                        LabelEx51.Visible = True
                        lblMovingX2.Visible = True
                        lmtXYMoveX.Visible = True
                        LabelEx50.Visible = False
                        lblMovingY2.Visible = False
                        lmtXYMoveY.Visible = False
                        grpJudgeXY.Height = HEIGHT_XORY
                    Else
                        lmtXYMoveY.Enabled = boolSetting
                    End If

                    ' With moveAxis 1 on type 7, the Y row moves up into the X row's slot
                    ' (LOCATION_X and LOCATION_LMTX) and the X row is hidden, so the one visible
                    ' input is Y, which took boolSetting from the Else above. Type 7 with any
                    ' other moveAxis takes both Else branches and leaves row visibility as an
                    ' earlier call left it.
                    If intMachineType = 7 And intMoveAxis = 1 Then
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
                        grpJudgeXY.Height = HEIGHT_XORY
                    Else
                        lmtXYMoveX.Enabled = boolSetting
                    End If

                Case 1, 2, 5, 6        'XYT(タイプ)の場合
                    ' thetaType 0 shows the XYT group and 1 shows the XYL group. Any other value
                    ' shows no group and leaves chkReferenceSetting where it was.
                    intThetaType = UnitDataN("thetaType")
                    If intThetaType = 0 Then
                        grpJudgeXYT.Visible = True
                        chkReferenceSetting.Location = New Point(LOCATION_LMTT, grpJudgeXYT.Top + grpJudgeXYT.Height + 6)


                        ' Types 1 and 2 restore all three rows to their standard X, Y and T
                        ' positions with the default height, undoing any compacted layout left by
                        ' an earlier call for type 5 or 6.
                        If intMachineType = 2 Or intMachineType = 1 Then  'マニピュレータロボットの場合常に表示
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
                            grpJudgeXYT.Height = HEIGHT_XYT_DEF
                        End If

                        'ロボットで駆動軸がY軸ならば
                        If (intMachineType = 6 Or intMachineType = 5) And intMoveAxis = 0 Then
                            ' For types 5 and 6 with moveAxis 0, the Y row is hidden and the theta
                            ' row moves up into the Y slot, giving a two-row group of height 122.
                            ' The hidden Y input is enabled, while X takes boolSetting from the
                            ' Else of the next check.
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
                            grpJudgeXYT.Height = 122
                        Else
                            lmtXYTMoveY.Enabled = boolSetting
                        End If

                        'ロボットで駆動軸がX軸ならば
                        If (intMachineType = 6 Or intMachineType = 5) And intMoveAxis = 1 Then
                            ' This is the mirror case for moveAxis 1: the X row is hidden, the Y
                            ' row moves into the X slot and theta moves into the Y slot. When
                            ' neither axis case applies, X and Y both follow boolSetting.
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
                            grpJudgeXYT.Height = 122
                        Else
                            lmtXYTMoveX.Enabled = boolSetting
                        End If
                        ' The theta input is never forced on. Within the XYT branch it follows
                        ' referenceSetting whatever the type or axis.
                        lmtXYTMoveT.Enabled = boolSetting

                    ElseIf intThetaType = 1 Then 'XYL(タイプ)の場合
                        ' The XYL branch repeats the XYT layout rules with the LabelEx15,
                        ' LabelEx14 and LabelEx13 rows and the lmtXYL inputs, the linear row
                        ' taking the theta row's place.
                        grpJudgeXYL.Visible = True
                        chkReferenceSetting.Location = New Point(LOCATION_LMTT, grpJudgeXYL.Top + grpJudgeXYL.Height + 6)

                        If intMachineType = 2 Or intMachineType = 1 Then  'マニピュレータロボットの場合常に表示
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
                            grpJudgeXYL.Height = HEIGHT_XYT_DEF
                        End If

                        'ロボットで駆動軸がY軸ならば
                        If (intMachineType = 6 Or intMachineType = 5) And intMoveAxis = 0 Then
                            ' As in XYT, moveAxis 0 hides the Y row and lifts the linear row into
                            ' the Y slot, enabling the hidden Y input.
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
                            grpJudgeXYL.Height = 122
                        Else
                            lmtXYLMoveY.Enabled = boolSetting
                        End If

                        'ロボットで駆動軸がX軸ならば
                        If (intMachineType = 6 Or intMachineType = 5) And intMoveAxis = 1 Then
                            ' moveAxis 1 hides the X row, moves Y into the X slot and moves the
                            ' linear row into the Y slot.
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
                            grpJudgeXYL.Height = 122
                        Else
                            lmtXYLMoveX.Enabled = boolSetting
                        End If
                        ' Like theta in the XYT group, the linear input always follows
                        ' referenceSetting here.
                        lmtXYLMoveL.Enabled = boolSetting
                    End If

                Case 3      'UVWの場合
                    grpJudgeUVW.Visible = True
                    chkReferenceSetting.Location = New Point(LOCATION_LMTT, grpJudgeUVW.Top + grpJudgeUVW.Height + 6)
                    ' The UVW and UVWR groups get no per-row layout changes. Each of their inputs
                    ' simply follows boolSetting.
                    lmtUVWMoveU.Enabled = boolSetting
                    lmtUVWMoveV.Enabled = boolSetting
                    lmtUVWMoveW.Enabled = boolSetting

                Case 4      'UVWRの場合
                    grpJudgeUVWR.Visible = True
                    chkReferenceSetting.Location = New Point(LOCATION_LMTT, grpJudgeUVWR.Top + grpJudgeUVWR.Height + 6)
                    lmtUVWRMoveU.Enabled = boolSetting
                    lmtUVWRMoveV.Enabled = boolSetting
                    lmtUVWRMoveW.Enabled = boolSetting
                    lmtUVWRMoveR.Enabled = boolSetting
            End Select

        ElseIf strIdent = ROBOTDATA_NAME Then    '現在選択されているノードがROBOTDATAの場合

            ' On this branch machineType is read into intRobotType, so intMachineType keeps its
            ' default 0 when passed to ExpressionRefresh. Robot types outside 0 to 2 show no
            ' group.
            intRobotType = UnitDataN("machineType")

            Select Case intRobotType
                Case 0      'XYの場合
                    grpJudgeXY.Visible = True
                    chkReferenceSetting.Location = New Point(LOCATION_LMTT, grpJudgeXY.Top + grpJudgeXY.Height + 6)

                    lmtXYMoveX.Enabled = boolSetting
                    lmtXYMoveY.Enabled = boolSetting

                    ' These assignments repeat the two just above, so for robot type 0 both X
                    ' and Y follow referenceSetting.
                    lmtXYMoveX.Enabled = boolSetting
                    LabelEx51.Visible = True
                    lblMovingX2.Visible = True
                    lmtXYMoveX.Visible = True

                    lmtXYMoveY.Enabled = boolSetting
                    ' The Y row is put back at its standard position, undoing the relocation that
                    ' a STAGEDATA type 7 call with moveAxis 1 may have left.
                    LabelEx50.Location = New Point(13, LOCATION_Y)
                    lblMovingY2.Location = New Point(155, LOCATION_Y)
                    lmtXYMoveY.Location = New Point(106, LOCATION_LMTY)
                    LabelEx50.Visible = True
                    lblMovingY2.Visible = True
                    lmtXYMoveY.Visible = True

                    ' This restores the two-row height, in case an earlier type 7 call shrank the
                    ' group to HEIGHT_XORY.
                    grpJudgeXY.Height = 122

                Case 1          'XYT(タイプ)の場合  
                    grpJudgeXYT.Visible = True
                    chkReferenceSetting.Location = New Point(LOCATION_LMTT, grpJudgeXYT.Top + grpJudgeXYT.Height + 6)

                    ' Robot type 1 ignores moveAxis. All three XYT rows return to their standard
                    ' positions, and each input follows boolSetting.
                    lmtXYTMoveX.Enabled = boolSetting
                    lmtXYTMoveY.Enabled = boolSetting
                    lmtXYTMoveT.Enabled = boolSetting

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
                    grpJudgeXYT.Height = HEIGHT_XYT_DEF

                Case 2      'XYZWPRの場合
                    grpJudgeXYZWPR.Visible = True
                    chkReferenceSetting.Location = New Point(LOCATION_LMTT, grpJudgeXYZWPR.Top + grpJudgeXYZWPR.Height + 6)

                    ' Only these five inputs have their Enabled state set here. This branch
                    ' changes no row visibility, location or height for the group.
                    lmtXYZWPRMoveX.Enabled = boolSetting
                    lmtXYZWPRMoveY.Enabled = boolSetting
                    lmtXYZWPRMoveYaw.Enabled = boolSetting
                    lmtXYZWPRMovePitch.Enabled = boolSetting
                    lmtXYZWPRMoveRoll.Enabled = boolSetting
            End Select
        Else        'STAGEDATAとROBOTDATA以外ならばXYT(タイプ)表示
            ' Any identifier other than the two constants falls back to the XYT group with its
            ' three inputs following boolSetting. Row layout and group height are left as an
            ' earlier call set them.
            grpJudgeXYT.Visible = True
            chkReferenceSetting.Location = New Point(LOCATION_LMTT, grpJudgeXYT.Top + grpJudgeXYT.Height + 6)

            lmtXYTMoveX.Enabled = boolSetting
            lmtXYTMoveY.Enabled = boolSetting
            lmtXYTMoveT.Enabled = boolSetting
        End If
        ' Runs on every path once visibility, layout and Enabled states are settled. Of the two
        ' type values passed next, only the one read on the taken branch holds a UnitDataN value;
        ' the other stays 0, and both are 0 on the fallback branch.
        changeDataIdent()

        '型名を条件として各種数式の更新を行う
        ExpressionRefresh(strIdent, intMachineType, intRobotType)

    End Sub

End Class
