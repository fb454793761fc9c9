' Moves data between the unit's stored settings (UnitDataS for expression strings, UnitDataN for
' numbers) and the form's controls. ExpressionRefresh copies stored expressions into whichever set
' of calculation boxes matches the unit kind and the stage or robot type. MakeSceneList builds the
' scene combo and may reset sceneNo to -1 when it points past the last scene. RefreshUnitList
' reads sceneNo to list that scene's units, so it should run after MakeSceneList has settled
' sceneNo. The measure button handler clears autoMeasure and shows the stored destination values.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm


#Region "Windows フォーム デザイナで生成されたコード "

#End Region

    '------------------------------------------------------------------------------------
    '   ユニットデータデータからデータ表示
    '------------------------------------------------------------------------------------
    Private Sub ExpressionRefresh(ByVal unitIdent As String, ByVal stageType As Integer, ByVal robotType As Integer)

        ' Only STAGEDATA_NAME and ROBOTDATA_NAME are handled, and any other unitIdent leaves every
        ' box unchanged. Several type codes share one box set, so STAGE_XYT and STAGE_TXY fill the
        ' same TH boxes from the same keys.
        With Me

            If unitIdent = STAGEDATA_NAME Then
                Select Case stageType
                    Case STAGE_XY
                        calBoxSrcAxisX.CalculateStr = UnitDataS("srcAxisX")
                        calBoxSrcAxisY.CalculateStr = UnitDataS("srcAxisY")
                        calBoxdestAxisX.CalculateStr = UnitDataS("destAxisX")
                        calBoxdestAxisY.CalculateStr = UnitDataS("destAxisY")
                    Case STAGE_XYT, STAGE_TXY
                        calBoxTHsrcAxisX.CalculateStr = UnitDataS("srcAxisX")
                        calBoxTHsrcAxisY.CalculateStr = UnitDataS("srcAxisY")
                        calBoxTHdestAxisX.CalculateStr = UnitDataS("destAxisX")
                        calBoxTHdestAxisY.CalculateStr = UnitDataS("destAxisY")
                        ' thetaType picks which stored key feeds the shared angle boxes: 0 uses
                        ' the Angle keys and 1 uses the Theta keys. Any other value leaves both
                        ' angle boxes holding whatever they showed before.
                        Select Case CInt(UnitDataN("thetaType"))
                            Case 0
                                calBoxTHsrcAxisAngle.CalculateStr = UnitDataS("srcAxisAngle")
                                calBoxTHdestAxisAngle.CalculateStr = UnitDataS("destAxisAngle")

                            Case 1
                                calBoxTHsrcAxisAngle.CalculateStr = UnitDataS("srcAxisTheta")
                                calBoxTHdestAxisAngle.CalculateStr = UnitDataS("destAxisTheta")

                        End Select
                    Case STAGE_UVW
                        calBoxUVWAxisU.CalculateStr = UnitDataS("srcAxisU")
                        calBoxUVWAxisV.CalculateStr = UnitDataS("srcAxisV")
                        calBoxUVWAxisW.CalculateStr = UnitDataS("srcAxisW")
                        calBoxUVWdestU.CalculateStr = UnitDataS("destAxisU")
                        calBoxUVWdestV.CalculateStr = UnitDataS("destAxisV")
                        calBoxUVWdestW.CalculateStr = UnitDataS("destAxisW")
                    Case STAGE_UVWR
                        calBoxUVWRSrcU.CalculateStr = UnitDataS("srcAxisU")
                        calBoxUVWRSrcV.CalculateStr = UnitDataS("srcAxisV")
                        calBoxUVWRSrcW.CalculateStr = UnitDataS("srcAxisW")
                        calBoxUVWRDestU.CalculateStr = UnitDataS("destAxisU")
                        calBoxUVWRDestV.CalculateStr = UnitDataS("destAxisV")
                        calBoxUVWRDestW.CalculateStr = UnitDataS("destAxisW")
                    ' XT and TX use the second TH box set (names ending in 2), with the same key
                    ' mapping and thetaType rule as the XYT case.
                    Case STAGE_XT, STAGE_TX
                        calBoxTHsrcAxisX2.CalculateStr = UnitDataS("srcAxisX")
                        calBoxTHsrcAxisY2.CalculateStr = UnitDataS("srcAxisY")
                        calBoxTHdestAxisX2.CalculateStr = UnitDataS("destAxisX")
                        calBoxTHdestAxisY2.CalculateStr = UnitDataS("destAxisY")
                        Select Case CInt(UnitDataN("thetaType"))
                            Case 0
                                calBoxTHsrcAxisAngle2.CalculateStr = UnitDataS("srcAxisAngle")
                                calBoxTHdestAxisAngle2.CalculateStr = UnitDataS("destAxisAngle")
                            Case 1
                                calBoxTHsrcAxisAngle2.CalculateStr = UnitDataS("srcAxisTheta")
                                calBoxTHdestAxisAngle2.CalculateStr = UnitDataS("destAxisTheta")
                        End Select
                    ' XORY has its own before/after boxes, but it reads the same four X/Y keys as
                    ' STAGE_XY.
                    Case STAGE_XORY
                        calBFAxisXorYX.CalculateStr = UnitDataS("srcAxisX")
                        calBFAxisXorYY.CalculateStr = UnitDataS("srcAxisY")
                        calAFAxisXorYX.CalculateStr = UnitDataS("destAxisX")
                        calAFAxisXorYY.CalculateStr = UnitDataS("destAxisY")
                End Select
            ElseIf unitIdent = ROBOTDATA_NAME Then
                ' Robot types reuse the stage box sets. ROBOT_XYZ fills the same boxes as
                ' STAGE_XY. ROBOT_XYZR fills the TH boxes and always takes the Angle keys, with no
                ' thetaType check. ROBOT_XYZWPR adds the yaw, pitch and roll boxes to the plain
                ' X/Y set.
                Select Case robotType
                    Case ROBOT_XYZ
                        calBoxSrcAxisX.CalculateStr = UnitDataS("srcAxisX")
                        calBoxSrcAxisY.CalculateStr = UnitDataS("srcAxisY")
                        calBoxdestAxisX.CalculateStr = UnitDataS("destAxisX")
                        calBoxdestAxisY.CalculateStr = UnitDataS("destAxisY")
                    Case ROBOT_XYZR
                        calBoxTHsrcAxisX.CalculateStr = UnitDataS("srcAxisX")
                        calBoxTHsrcAxisY.CalculateStr = UnitDataS("srcAxisY")
                        calBoxTHdestAxisX.CalculateStr = UnitDataS("destAxisX")
                        calBoxTHdestAxisY.CalculateStr = UnitDataS("destAxisY")
                        calBoxTHsrcAxisAngle.CalculateStr = UnitDataS("srcAxisAngle")
                        calBoxTHdestAxisAngle.CalculateStr = UnitDataS("destAxisAngle")
                    Case ROBOT_XYZWPR
                        calBoxSrcAxisX.CalculateStr = UnitDataS("srcAxisX")
                        calBoxSrcAxisY.CalculateStr = UnitDataS("srcAxisY")
                        calBoxSrcAxisYaw.CalculateStr = UnitDataS("srcAxisYaw")
                        calBoxSrcAxisPitch.CalculateStr = UnitDataS("srcAxisPitch")
                        calBoxSrcAxisRoll.CalculateStr = UnitDataS("srcAxisRoll")
                        calBoxdestAxisX.CalculateStr = UnitDataS("destAxisX")
                        calBoxdestAxisY.CalculateStr = UnitDataS("destAxisY")
                        calBoxDestAxisYaw.CalculateStr = UnitDataS("destAxisYaw")
                        calBoxDestAxisPitch.CalculateStr = UnitDataS("destAxisPitch")
                        calBoxDestAxisRoll.CalculateStr = UnitDataS("destAxisRoll")

                End Select
            End If


        End With

    End Sub
    '------------------------------------------------------------------------------------
    '   シーン番号COMBOBOX　適用
    '------------------------------------------------------------------------------------
    Private Sub MakeSceneList()
        With Me
            ' Clearing first keeps repeated calls from stacking duplicate scene entries.
            .cmbSceneNo.Items.Clear()

            ' Index 0 is the current-scene entry, so scene n sits at index n + 1.
            .cmbSceneNo.Items.Add(GetText("cmbCurrentScene"))
            For ii As Integer = 0 To FZ_PanDAForm.FZ_PanDAForm.GetSceneCount() - 1
                .cmbSceneNo.Items.Add(ii.ToString() & "." & FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(ii))
            Next

            ' A stored scene past the last one falls back to the current scene. For example, with
            ' 4 scenes and sceneNo 5, 5 > 3, so sceneNo becomes -1.
            If .UnitDataN("sceneNo") > FZ_PanDAForm.FZ_PanDAForm.GetSceneCount() - 1 Then
                .UnitDataN("sceneNo") = -1
            End If
            ' The +1 offset accounts for the current-scene entry: sceneNo 2 selects index 3, and
            ' -1 selects index 0.
            .cmbSceneNo.SelectedIndex = CInt(.UnitDataN("sceneNo")) + 1
        End With
    End Sub
    '------------------------------------------------------------------------------------
    '   ユニット一覧再アップデート
    '------------------------------------------------------------------------------------
    Private Sub RefreshUnitList()
        With Me
        ' Items are rebuilt from scratch, so the combo's old selection does not survive this call.
        .cmbUnitNo.Items.Clear()

        Dim unitIdent As String

        '最大数分ユニットがあるかをサーチ
        For ii As Integer = 0 To UNITNO_MAX
            ' -1 means the current scene and uses the one-argument lookup; any other value asks
            ' for units of that specific scene.
            If .UnitDataN("sceneNo") = -1 Then
                unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(ii)
            Else
                unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(CInt(.UnitDataN("sceneNo")), ii)
            End If
            '該当するユニットがない場合は中断

            If unitIdent = "" Then
                ' The scan runs from 0 up to UNITNO_MAX inclusive and stops at the first empty
                ' identity, so units after a gap are never listed.
                Exit For
            End If

            ' Only stage and robot units are added, and other identities are skipped without
            ' ending the loop. Combo positions can therefore differ from unit numbers, which is
            ' why each label carries its unit number.
            If unitIdent = STAGEDATA_NAME Then
                ' A nonzero disable state adds a leading "*": unit 3 disabled shows as "*3."
                ' followed by the stage text. sceneNo is passed as stored, including -1.
                If DisableUnit.GetDisableUnit(CInt(.UnitDataN("sceneNo")), ii) = 0 Then
                    .cmbUnitNo.Items.Add(ii.ToString() & "." & GetText("cmbUnitStage"))
                Else
                    .cmbUnitNo.Items.Add("*" & ii.ToString() & "." & GetText("cmbUnitStage"))
                End If
            ElseIf unitIdent = ROBOTDATA_NAME Then
                If DisableUnit.GetDisableUnit(CInt(.UnitDataN("sceneNo")), ii) = 0 Then
                    .cmbUnitNo.Items.Add(ii.ToString() & "." & GetText("cmbUnitRobot"))
                Else
                    .cmbUnitNo.Items.Add("*" & ii.ToString() & "." & GetText("cmbUnitRobot"))
                End If
            End If
        Next

        ' A placeholder entry keeps the combo from being empty, so setting index 0 below always
        ' has an item to select.
        If .cmbUnitNo.Items.Count = 0 Then
            .cmbUnitNo.Items.Add(GetText("cmbUnitNone"))
        End If

        ' When updateFlag is 1, no selection is made here, so choosing the entry is left to other
        ' code.
        If Not (updateFlag = 1) Then
            .cmbUnitNo.SelectedIndex = 0
        End If
        End With
    End Sub

    ''' <summary>
    ''' Sets autoMeasure to 0 before showing the stored destination position and angle. The "0.0000"
    ''' format pads to four decimals, so 12.3 displays as "12.3000".
    ''' </summary>
    Private Sub btnMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasure.Click
        With Me
            .UnitDataN("autoMeasure") = 0

            .lbPositionXValue.Text = Format(.UnitDataN("destPositionX"), "0.0000").ToString()
            .lbPositionYValue.Text = Format(.UnitDataN("destPositionY"), "0.0000").ToString()

            .lbAngleValue.Text = Format(.UnitDataN("destAngle"), "0.0000").ToString()
        End With
    End Sub

End Class
