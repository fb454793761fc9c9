' Refreshes the judge-condition labels on the form from the current unit's numeric data. It first
' resolves the unit's item identity, then branches on stage data, robot data or any other item.
' Within stage and robot it branches further on machineType, and then on thetaType or
' robotApplicationMode, to pick which label group gets the move values, each formatted to four
' decimal places. The allowance label is filled only when measureType equals 1. Labels outside the
' chosen branch are not touched, so they keep whatever an earlier refresh wrote.
Imports FZ_FormBase
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '判定条件関連-------------------------------------------------------------------------------
    Private Sub judgeConditionRefresh()
        Dim machineType As Integer
        ' A scene number of -1 makes the identity lookup use the unit number alone; any other
        ' value looks it up by scene and unit together.
        Dim sNo As Integer = Get_UnitDataN("sceneNo")
        Dim uNo As Integer = Get_UnitDataN("unitNo")
        Dim itemName As String

        If sNo = -1 Then
            itemName = GetUnitItemIdent(uNo)
        Else
            itemName = GetUnitItemIdent(sNo, uNo)
        End If

        ' The resolved identity is compared with the stage and robot name constants, and anything
        ' else takes the final generic branch.
        If itemName = STAGEDATA_NAME Then

            machineType = Get_UnitDataN("machineType")

            ' Types 0 and 7 share the XY labels, and 1/2 and 5/6 run the same theta code; an
            ' unlisted type reaches Case Else and leaves every label as it was.
            Select Case machineType
                'stage XY, Z
                Case 0, 7
                    ' The "0.0000" format always shows four decimals, so a value of 2 is displayed
                    ' as "2.0000".
                    lblMovingX2.Text = Get_UnitDataN("moveX").ToString("0.0000")
                    lblMovingY2.Text = Get_UnitDataN("moveY").ToString("0.0000")
                    '測定誤差の場合、許容誤差を表示する
                    If Get_UnitDataN("measureType") = 1 Then
                        ' The allowance label is written only for measureType 1; for other types
                        ' it keeps its previous text.
                        lblDiviationMaxXY.Text = Get_UnitDataN("errorMax").ToString("0.0000")
                    End If

                    'stage XYT
                Case 1, 2
                    ' thetaType 0 fills the label group with suffix 3 and lblMoveTheta, 1 fills
                    ' group 1 and lblMoveLinearTheta, and any other value writes nothing.
                    Dim thetaType As Integer = Get_UnitDataN("thetaType")

                    If thetaType = 0 Then 'horizontal

                        lblMovingX3.Text = Get_UnitDataN("moveX").ToString("0.0000")
                        lblMovingY3.Text = Get_UnitDataN("moveY").ToString("0.0000")
                        lblMoveTheta.Text = Get_UnitDataN("moveTheta").ToString("0.0000")

                        '測定誤差の場合、許容誤差を表示する
                        If Get_UnitDataN("measureType") = 1 Then
                            lblDiviationMaxXYT.Text = Get_UnitDataN("errorMax").ToString("0.0000")
                        End If

                    ElseIf thetaType = 1 Then 'linear

                        lblMovingX1.Text = Get_UnitDataN("moveX").ToString("0.0000")
                        lblMovingY1.Text = Get_UnitDataN("moveY").ToString("0.0000")
                        lblMoveLinearTheta.Text = Get_UnitDataN("moveLinearTheta").ToString("0.0000")

                        '測定誤差の場合、許容誤差を表示する
                        If Get_UnitDataN("measureType") = 1 Then
                            lblDiviationMaxXYL.Text = Get_UnitDataN("errorMax").ToString("0.0000")
                        End If

                    End If
                    'stage UVW
                Case 3
                    ' UVW uses the label group with suffix 2, while UVWR below uses suffix 1 and
                    ' adds the R label, each with its own allowance label.
                    lblMovingU2.Text = Get_UnitDataN("moveU").ToString("0.0000")
                    lblMovingV2.Text = Get_UnitDataN("moveV").ToString("0.0000")
                    lblMovingW2.Text = Get_UnitDataN("moveW").ToString("0.0000")
                    '測定誤差の場合、許容誤差を表示する
                    If Get_UnitDataN("measureType") = 1 Then
                        lblDiviationMaxUVW.Text = Get_UnitDataN("errorMax").ToString("0.0000")
                    End If

                    'stage UVWR
                Case 4
                    lblMovingU1.Text = Get_UnitDataN("moveU").ToString("0.0000")
                    lblMovingV1.Text = Get_UnitDataN("moveV").ToString("0.0000")
                    lblMovingW1.Text = Get_UnitDataN("moveW").ToString("0.0000")
                    lblMovingR.Text = Get_UnitDataN("moveR").ToString("0.0000")
                    '測定誤差の場合、許容誤差を表示する
                    If Get_UnitDataN("measureType") = 1 Then
                        lblDiviationMaxUVWR.Text = Get_UnitDataN("errorMax").ToString("0.0000")
                    End If

                    'stage XT
                Case 5, 6
                    ' This branch repeats the 1/2 case line for line, so a change to one should be
                    ' mirrored in the other to keep the displays consistent.
                    Dim thetaType As Integer = Get_UnitDataN("thetaType")

                    If thetaType = 0 Then 'horizontal

                        lblMovingX3.Text = Get_UnitDataN("moveX").ToString("0.0000")
                        lblMovingY3.Text = Get_UnitDataN("moveY").ToString("0.0000")
                        lblMoveTheta.Text = Get_UnitDataN("moveTheta").ToString("0.0000")


                        '測定誤差の場合、許容誤差を表示する
                        If Get_UnitDataN("measureType") = 1 Then
                            lblDiviationMaxXYT.Text = Get_UnitDataN("errorMax").ToString("0.0000")
                        End If

                    ElseIf thetaType = 1 Then 'linear

                        lblMovingX1.Text = Get_UnitDataN("moveX").ToString("0.0000")
                        lblMovingY1.Text = Get_UnitDataN("moveY").ToString("0.0000")
                        lblMoveLinearTheta.Text = Get_UnitDataN("moveLinearTheta").ToString("0.0000")


                        '測定誤差の場合、許容誤差を表示する
                        If Get_UnitDataN("measureType") = 1 Then
                            lblDiviationMaxXYL.Text = Get_UnitDataN("errorMax").ToString("0.0000")
                        End If

                    End If
                Case Else

            End Select

        ElseIf itemName = ROBOTDATA_NAME Then

            ' Robot machine types have their own numbering, so the values here are not the same as
            ' the stage cases above.
            machineType = Get_UnitDataN("machineType")

            Select Case machineType
                Case 0 'robot XY

                    lblMovingX2.Text = Get_UnitDataN("moveX").ToString("0.0000")
                    lblMovingY2.Text = Get_UnitDataN("moveY").ToString("0.0000")

                    '測定誤差の場合、許容誤差を表示する
                    If Get_UnitDataN("measureType") = 1 Then
                        lblDiviationMaxXY.Text = Get_UnitDataN("errorMax").ToString("0.0000")
                    End If

                Case 1 'robot XYT
                    'robot applicaton mode
                    Dim robotApplicationMode As Integer = Get_UnitDataN("robotApplicationMode")
                    ' Exclusive mode (0) fills group 3 and may show the allowance; any other mode
                    ' fills group 1 and never writes an allowance label.
                    If robotApplicationMode = 0 Then 'exclusive mode

                        lblMovingX3.Text = Get_UnitDataN("moveX").ToString("0.0000")
                        lblMovingY3.Text = Get_UnitDataN("moveY").ToString("0.0000")
                        lblMoveTheta.Text = Get_UnitDataN("moveTheta").ToString("0.0000")

                        '測定誤差の場合、許容誤差を表示する
                        If Get_UnitDataN("measureType") = 1 Then
                            lblDiviationMaxXYT.Text = Get_UnitDataN("errorMax").ToString("0.0000")
                        End If

                    Else 'general mode
                        lblMovingX1.Text = Get_UnitDataN("moveX").ToString("0.0000")
                        lblMovingY1.Text = Get_UnitDataN("moveY").ToString("0.0000")
                        ' lblMoveTheta is shared by groups 1 and 3, so every theta branch writes
                        ' to the same label.
                        lblMoveTheta.Text = Get_UnitDataN("moveTheta").ToString("0.0000")

                    End If
                ' XYTGHA fills the same labels as general mode, without any allowance.
                Case 2 'robot XYTGHA
                    lblMovingX1.Text = Get_UnitDataN("moveX").ToString("0.0000")
                    lblMovingY1.Text = Get_UnitDataN("moveY").ToString("0.0000")
                    lblMoveTheta.Text = Get_UnitDataN("moveTheta").ToString("0.0000")

                ' Other robot types update nothing.
                Case Else

            End Select
        Else ' other itemData

            ' Items that are neither stage nor robot skip the machineType check and always fill
            ' group 1 with X, Y and theta.
            lblMovingX1.Text = Get_UnitDataN("moveX").ToString("0.0000")
            lblMovingY1.Text = Get_UnitDataN("moveY").ToString("0.0000")
            lblMoveTheta.Text = Get_UnitDataN("moveTheta").ToString("0.0000")

        End If


    End Sub

End Class
