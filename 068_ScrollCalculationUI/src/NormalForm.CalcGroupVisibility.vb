' Shows and positions the NormalForm group boxes that fit the current unit's machine
' configuration, reading scene, unit, machine type, theta type and move axis from UnitDataN. The
' unit identity from GetUnitItemIdent picks the stage branch, the robot branch or a generic
' fallback. Within stage and robot, machineType picks which standard, offset, measured and
' current-position groups appear. Plain XY-style layouts put their current-position group at (13,
' 223), and the fuller layouts put it at (13, 336). Apart from the fallback, nothing here hides a
' group, so groups that a case does not name keep their existing visibility.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' 設定に応じてUIの表示を変える
    ''' </summary>
    Private Sub RefCtrlPosAngle()

        ' CInt throws if the stored value cannot be converted, so sceneNo, unitNo and the later
        ' machineType, thetaType and moveAxis values must all hold numeric data.
        Dim sceneNo As Integer = CInt(UnitDataN("sceneNo"))
        Dim unitNo As Integer = CInt(UnitDataN("unitNo"))
        Dim unitIdent As String

        ' A sceneNo of -1 means the unit is not tied to a scene, so the identity is looked up by
        ' unit number alone; any other value uses the scene-qualified overload.
        If sceneNo = -1 Then
            unitIdent = GetUnitItemIdent(unitNo)
        Else
            unitIdent = GetUnitItemIdent(sceneNo, unitNo)
        End If

        '============================================================================
        ' 初期角度キャプションの設定
        '============================================================================
        calInitialStdAngle.Caption = GetText("capInitialAngle")
        calInitialMeasAngle.Caption = GetText("capInitialAngle")

        ' Both initial-angle captions above are set before this branch, so every unit type gets
        ' them; the identity comparison decides which control layout follows.
        If (unitIdent = STAGEDATA_NAME) Then
            Dim machineType As Integer
            machineType = CInt(UnitDataN("machineType"))
            ' A machineType outside the listed cases matches no Case, so no groups are shown or
            ' moved for the stage.
            Select Case machineType
                Case 0
                    'XYZ
                    grpStdSettingXY.Visible = True
                    grpStdOffsetSettingXY.Visible = True
                    grpMeasSettingXY.Visible = True
                    grpMeasOffsetSettingXY.Visible = True
                    grpCurrentSettingXY.Location = New Point(13, 223)
                    grpCurrentSettingXY.Visible = True
                Case 1, 2
                    'XYT,RXY
                    Dim thetaType As Integer
                    thetaType = CInt(UnitDataN("thetaType"))

                    grpStdSetting.Visible = True
                    grpStdOffsetSetting.Visible = True
                    grpMeasSetting.Visible = True
                    grpMeasOffsetSetting.Visible = True
                    grpCurrentSettingXYT.Location = New Point(13, 336)
                    grpCurrentSettingXYT.Visible = True
                    ' thetaType binds the shared theta field either to the angle value (0) or to
                    ' the linear theta value (1), with a matching caption; any other value leaves
                    ' the field's earlier binding and caption as they were.
                    If (thetaType = 0) Then
                        calCurrentAxisTheta.DataIdent = "currentPosTheta"
                        calCurrentAxisTheta.Caption = GetText("calCurrentAxisAngle")
                    ElseIf (thetaType = 1) Then
                        calCurrentAxisTheta.DataIdent = "currentPosLinearTheta"
                        calCurrentAxisTheta.Caption = GetText("calCurrentAxisTH")
                    End If
                Case 3
                    'UVW
                    grpStdSetting.Visible = True
                    grpStdOffsetSetting.Visible = True
                    grpMeasSetting.Visible = True
                    grpMeasOffsetSetting.Visible = True
                    grpCurrentSettingUVW.Visible = True
                    grpCurrentSettingUVW.Location = New Point(13, 336)
                Case 4
                    'UVWR
                    grpStdSetting.Visible = True
                    grpStdOffsetSetting.Visible = True
                    grpMeasSetting.Visible = True
                    grpMeasOffsetSetting.Visible = True
                    grpCurrentSettingUVWR.Visible = True
                    grpCurrentSettingUVWR.Location = New Point(13, 336)
                ' For example, machineType 5 with moveAxis 1 and thetaType 0 places the XT group
                ' at (13, 336), shows the Y label and field, hides the X ones, and binds the
                ' theta8 field to currentPosTheta.
                Case 5, 6
                    'XT,RX
                    Dim moveAxis As Integer
                    Dim thetaType As Integer
                    thetaType = CInt(UnitDataN("thetaType"))
                    moveAxis = CInt(UnitDataN("moveAxis"))
                    grpStdSetting.Visible = True
                    grpStdOffsetSetting.Visible = True
                    grpMeasSetting.Visible = True
                    grpMeasOffsetSetting.Visible = True

                    grpCurrentSettingXT.Location = New Point(13, 336)
                    grpCurrentSettingXT.Visible = True
                    ' Only one of the X or Y inputs is shown for a single-axis stage; a moveAxis
                    ' other than 0 or 1 changes neither pair.
                    If (moveAxis = 0) Then
                        lblCurrentAxisX8.Visible = True
                        calCurrentAxisX8.Visible = True
                        lblCurrentAxisY8.Visible = False
                        calCurrentAxisY8.Visible = False
                    ElseIf (moveAxis = 1) Then
                        lblCurrentAxisX8.Visible = False
                        calCurrentAxisX8.Visible = False
                        lblCurrentAxisY8.Visible = True
                        calCurrentAxisY8.Visible = True
                    End If

                    lblcalCurrentAxisThetaXT8.Visible = True
                    calCurrentAxisTheta8.Visible = True
                    If (thetaType = 0) Then
                        calCurrentAxisTheta8.DataIdent = "currentPosTheta"
                        calCurrentAxisTheta8.Caption = GetText("calCurrentAxisAngle")
                    ElseIf (thetaType = 1) Then
                        calCurrentAxisTheta8.DataIdent = "currentPosLinearTheta"
                        calCurrentAxisTheta8.Caption = GetText("calCurrentAxisTH")
                    End If

                ' Type 7 reuses the XY standard and offset groups and the lower (13, 223)
                ' position, while moveAxis decides whether X or Y is displayed, as in the XT case.
                Case 7
                    'X Or Y
                    Dim moveAxis As Integer
                    moveAxis = CInt(UnitDataN("moveAxis"))
                    grpStdSettingXY.Visible = True
                    grpStdOffsetSettingXY.Visible = True
                    grpMeasSettingXY.Visible = True
                    grpMeasOffsetSettingXY.Visible = True
                    grpCurrentSettingXorY.Location = New Point(13, 223)
                    grpCurrentSettingXorY.Visible = True
                    If (moveAxis = 0) Then
                        lblCurrentAxisX9.Visible = True
                        calCurrentAxisX9.Visible = True
                        lblCurrentAxisY9.Visible = False
                        calCurrentAxisY9.Visible = False
                    ElseIf (moveAxis = 1) Then
                        lblCurrentAxisX9.Visible = False
                        calCurrentAxisX9.Visible = False
                        lblCurrentAxisY9.Visible = True
                        calCurrentAxisY9.Visible = True
                    End If
            End Select
        ElseIf (unitIdent = ROBOTDATA_NAME) Then
            ' The robot branch never reads thetaType, so its XYT layout always binds the theta
            ' field to the angle value.
            Dim machineType As Integer
            machineType = CInt(UnitDataN("machineType"))
            Select Case machineType
                Case 0

                    grpCurrentSettingXY.Location = New Point(13, 223)
                    grpCurrentSettingXY.Visible = True
                    grpStdSettingXY.Visible = True
                    grpStdOffsetSettingXY.Visible = True
                    grpMeasSettingXY.Visible = True
                    grpMeasOffsetSettingXY.Visible = True
                Case 1
                    'XYT,RXY
                    grpStdSetting.Visible = True
                    grpStdOffsetSetting.Visible = True
                    grpMeasSetting.Visible = True
                    grpMeasOffsetSetting.Visible = True

                    grpCurrentSettingXYT.Visible = True
                    grpCurrentSettingXYT.Location = New Point(13, 336)
                    calCurrentAxisTheta.DataIdent = "currentPosTheta"
                    calCurrentAxisTheta.Caption = GetText("calCurrentAxisAngle")
                Case 2
                    'XYZWPR
                    grpStdSetting.Visible = True
                    grpStdOffsetSetting.Visible = True
                    grpMeasSetting.Visible = True
                    grpMeasOffsetSetting.Visible = True
                    grpCurrentSettingXYZWPR.Visible = True
                    grpCurrentSettingXYZWPR.Location = New Point(13, 336)
            End Select
        Else
            ' Any identity that is neither stage nor robot gets the generic groups, and the XYZWPR
            ' current-position group is explicitly hidden, because the robot branch may have shown
            ' it.
            grpStdSetting.Visible = True
            grpStdOffsetSetting.Visible = True
            grpMeasSetting.Visible = True
            grpMeasOffsetSetting.Visible = True
            grpCurrentSettingXYZWPR.Visible = False
        End If
    End Sub
End Class
