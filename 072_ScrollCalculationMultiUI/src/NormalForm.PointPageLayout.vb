' Arranges this form's settings panels for two modes: a multi-point matching mode (RefCtrlMulti)
' and an edge mode (RefCtrlEdge). Each mode makes its own position and method groups visible at
' fixed coordinates and rebuilds its point list from the unit data. It then picks one "current
' setting" group for the shared slot at (13, 506), based on whether the unit resolves to stage
' data or robot data and on its machine type. The list builders need selectIndexM or selectIndex
' to already hold a row index that will exist after the rebuild.
Imports FZ_FormBase.FZ_FormBase

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Lays out the multi-point mode: the position group, the matching-method group and the
    ''' noise-ignore group, stacked at y = 83, 369 and 421. It then refreshes the point list and
    ''' shows the current-position group that matches the unit's machine.
    ''' </summary>
    Private Sub RefCtrlMulti()
        grpPosSetM.Visible = True
        grpPosSetM.Location = New Point(13, 83)
        grpMatchingMethod.Visible = True
        grpMatchingMethod.Location = New Point(13, 369)
        grpNoiseIgnoreSetting.Visible = True
        grpNoiseIgnoreSetting.Location = New Point(13, 421)
        ' The noise-ignore settings are editable only when matchingMethod is 0. Any other value,
        ' such as 1, leaves the group visible but disabled.
        If CInt(UnitDataN("matchingMethod")) = 0 Then
            grpNoiseIgnoreSetting.Enabled = True
        Else
            grpNoiseIgnoreSetting.Enabled = False
        End If
        ' The list is rebuilt before the stage/robot branch, so it is refreshed even when a robot
        ' of machine type 2 shows no current-setting group.
        RefListPointM()

        Dim sceneNo As Integer = CInt(UnitDataN("sceneNo"))
        Dim unitNo As Integer = CInt(UnitDataN("unitNo"))
        Dim unitItemIdent As String
        ' A sceneNo of -1 selects the lookup by unit number alone. Any other value looks up the
        ' unit within that scene.
        If sceneNo = -1 Then
            unitItemIdent = GetUnitItemIdent(unitNo)
        Else
            unitItemIdent = GetUnitItemIdent(sceneNo, unitNo)
        End If
        ' If the identity matches neither the stage name nor the robot name, no current-setting
        ' group is shown.
        If unitItemIdent = STAGEDATA_NAME Then
            Dim machineType As Integer = CInt(UnitDataN("machineType"))
            ' Each recognised machine type puts one group at (13, 506). Values outside 0–7 show
            ' none.
            Select Case machineType
                Case 0 'X-Y
                    grpCurrentSettingXY.Location = New Point(13, 506)
                    grpCurrentSettingXY.Visible = True
                Case 1, 2 'X-Y-THeta
                    Dim thetaType As Integer = CInt(UnitDataN("thetaType"))
                    grpCurrentSettingXYT.Visible = True
                    grpCurrentSettingXYT.Location = New Point(13, 506)
                    ' thetaType decides which data item the theta control is bound to and which
                    ' caption it shows. 0 gives the angle and 1 gives the linear theta. Any other
                    ' value leaves the earlier binding and caption in place.
                    If thetaType = 0 Then
                        calCurrentAxisTheta.DataIdent = "currentPosTheta"
                        calCurrentAxisTheta.Caption = GetText("calCurrentAxisAngle")
                    ElseIf thetaType = 1 Then
                        calCurrentAxisTheta.DataIdent = "currentPosLinearTheta"
                        calCurrentAxisTheta.Caption = GetText("calCurrentAxisTH")
                    End If
                Case 3 'U-V-W
                    grpCurrentSettingUVW.Visible = True
                    grpCurrentSettingUVW.Location = New Point(13, 506)
                Case 4 'U-V-W-R
                    grpCurrentSettingUVWR.Visible = True
                    grpCurrentSettingUVWR.Location = New Point(13, 506)
                Case 5, 6 'LUS-X-theta, LUS-Y-theta
                    Dim thetaType As Integer = CInt(UnitDataN("thetaType"))
                    Dim moveAxis As Integer = CInt(UnitDataN("moveAxis"))
                    grpCurrentSettingXT.Visible = True
                    grpCurrentSettingXT.Location = New Point(13, 506)
                    ' moveAxis 0 shows the X label and control and hides Y, and 1 does the
                    ' reverse. Other values leave both pairs as they were.
                    If moveAxis = 0 Then 'X
                        lblCurrentSettingX8.Visible = True
                        calCurrentAxisX8.Visible = True
                        lblCurrentSettingY8.Visible = False
                        calCurrentAxisY8.Visible = False

                    ElseIf moveAxis = 1 Then 'Y
                        lblCurrentSettingY8.Visible = True
                        calCurrentAxisY8.Visible = True
                        lblCurrentSettingX8.Visible = False
                        calCurrentAxisX8.Visible = False
                    End If
                    If thetaType = 0 Then
                        calCurrentAxisTheta8.DataIdent = "currentPosTheta"
                        calCurrentAxisTheta8.Caption = GetText("calCurrentAxisAngle")
                    ElseIf thetaType = 1 Then
                        calCurrentAxisTheta8.DataIdent = "currentPosLinearTheta"
                        calCurrentAxisTheta8.Caption = GetText("calCurrentAxisTH")
                    End If
                ' Single-axis linear output uses the same moveAxis rule as the previous case, but
                ' on the "9" controls inside its own group.
                Case 7 'LUS-XorY-LinearOutput
                    Dim moveAxis As Integer = CInt(UnitDataN("moveAxis"))
                    grpCurrentSettingXorY.Visible = True
                    grpCurrentSettingXorY.Location = New Point(13, 506)
                    If moveAxis = 0 Then 'X
                        lblCurrentSettingX9.Visible = True
                        calCurrentAxisX9.Visible = True
                        lblCurrentSettingY9.Visible = False
                        calCurrentAxisY9.Visible = False
                    ElseIf moveAxis = 1 Then 'Y
                        lblCurrentSettingY9.Visible = True
                        calCurrentAxisY9.Visible = True
                        lblCurrentSettingX9.Visible = False
                        calCurrentAxisX9.Visible = False
                    End If
            End Select
        ElseIf unitItemIdent = ROBOTDATA_NAME Then
            Dim machineType As Integer = CInt(UnitDataN("machineType"))
            Select Case machineType
                ' Robot machine type 2 returns here without showing any current-setting group.
                Case 2
                    Exit Sub
                Case 0
                    grpCurrentSettingXY.Location = New Point(13, 506)
                    grpCurrentSettingXY.Visible = True
                ' For robot type 1, the X-Y-theta group is shown only when robotApplicationMode is
                ' 0. In that case the theta control is always bound to the angle data, whatever
                ' thetaType holds.
                Case 1
                    Dim robotApplicationMode As Integer = CInt(UnitDataN("robotApplicationMode"))
                    If robotApplicationMode = 0 Then 'X-Y-D
                        grpCurrentSettingXYT.Visible = True
                        grpCurrentSettingXYT.Location = New Point(13, 506)

                        calCurrentAxisTheta.DataIdent = "currentPosTheta"
                        calCurrentAxisTheta.Caption = GetText("calCurrentAxisAngle")
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Lays out the edge mode: the position group and the angle group at y = 83 and 369. It
    ''' refreshes the side-point list and the angle method, then runs the same stage/robot selection
    ''' as RefCtrlMulti. The two copies must be kept in step when machine types change.
    ''' </summary>
    Private Sub RefCtrlEdge()
        grpPosSet.Visible = True
        grpPosSet.Location = New Point(13, 83)
        grpAngleSet.Visible = True
        grpAngleSet.Location = New Point(13, 369)
        RefListPoint()
        ' The angle method is refreshed after the point list, and both run before the
        ' current-setting group is chosen. A robot of type 2 therefore still gets both refreshed.
        RefAngleMethod()

        Dim sceneNo As Integer = CInt(UnitDataN("sceneNo"))
        Dim unitNo As Integer = CInt(UnitDataN("unitNo"))
        Dim unitItemIdent As String
        If sceneNo = -1 Then
            unitItemIdent = GetUnitItemIdent(unitNo)
        Else
            unitItemIdent = GetUnitItemIdent(sceneNo, unitNo)
        End If
        ' Same stage-machine mapping as in RefCtrlMulti: types 0–7 each place one group at (13,
        ' 506), and other values show none.
        If unitItemIdent = STAGEDATA_NAME Then
            Dim machineType As Integer = CInt(UnitDataN("machineType"))
            Select Case machineType
                Case 0 'X-Y
                    grpCurrentSettingXY.Location = New Point(13, 506)
                    grpCurrentSettingXY.Visible = True
                Case 1, 2 'X-Y-THeta
                    Dim thetaType As Integer = CInt(UnitDataN("thetaType"))
                    grpCurrentSettingXYT.Visible = True
                    grpCurrentSettingXYT.Location = New Point(13, 506)
                    If thetaType = 0 Then
                        calCurrentAxisTheta.DataIdent = "currentPosTheta"
                        calCurrentAxisTheta.Caption = GetText("calCurrentAxisAngle")
                    ElseIf thetaType = 1 Then
                        calCurrentAxisTheta.DataIdent = "currentPosLinearTheta"
                        calCurrentAxisTheta.Caption = GetText("calCurrentAxisTH")
                    End If
                Case 3 'U-V-W
                    grpCurrentSettingUVW.Visible = True
                    grpCurrentSettingUVW.Location = New Point(13, 506)
                Case 4 'U-V-W-R
                    grpCurrentSettingUVWR.Visible = True
                    grpCurrentSettingUVWR.Location = New Point(13, 506)
                Case 5, 6 'LUS-X-theta, LUS-Y-theta
                    Dim thetaType As Integer = CInt(UnitDataN("thetaType"))
                    Dim moveAxis As Integer = CInt(UnitDataN("moveAxis"))
                    grpCurrentSettingXT.Visible = True
                    grpCurrentSettingXT.Location = New Point(13, 506)
                    If moveAxis = 0 Then 'X
                        lblCurrentSettingX8.Visible = True
                        calCurrentAxisX8.Visible = True
                        lblCurrentSettingY8.Visible = False
                        calCurrentAxisY8.Visible = False

                    ElseIf moveAxis = 1 Then 'Y
                        lblCurrentSettingY8.Visible = True
                        calCurrentAxisY8.Visible = True
                        lblCurrentSettingX8.Visible = False
                        calCurrentAxisX8.Visible = False
                    End If
                    If thetaType = 0 Then
                        calCurrentAxisTheta8.DataIdent = "currentPosTheta"
                        calCurrentAxisTheta8.Caption = GetText("calCurrentAxisAngle")
                    ElseIf thetaType = 1 Then
                        calCurrentAxisTheta8.DataIdent = "currentPosLinearTheta"
                        calCurrentAxisTheta8.Caption = GetText("calCurrentAxisTH")
                    End If
                Case 7 'LUS-XorY-LinearOutput
                    Dim moveAxis As Integer = CInt(UnitDataN("moveAxis"))
                    grpCurrentSettingXorY.Visible = True
                    grpCurrentSettingXorY.Location = New Point(13, 506)
                    If moveAxis = 0 Then 'X
                        lblCurrentSettingX9.Visible = True
                        calCurrentAxisX9.Visible = True
                        lblCurrentSettingY9.Visible = False
                        calCurrentAxisY9.Visible = False
                    ElseIf moveAxis = 1 Then 'Y
                        lblCurrentSettingY9.Visible = True
                        calCurrentAxisY9.Visible = True
                        lblCurrentSettingX9.Visible = False
                        calCurrentAxisX9.Visible = False
                    End If
            End Select
        ElseIf unitItemIdent = ROBOTDATA_NAME Then
            ' Same robot mapping as the multi-point mode: type 2 shows nothing, 0 shows X-Y, and 1
            ' shows X-Y-theta only in application mode 0.
            Dim machineType As Integer = CInt(UnitDataN("machineType"))
            Select Case machineType
                Case 2
                    Exit Sub
                Case 0
                    grpCurrentSettingXY.Location = New Point(13, 506)
                    grpCurrentSettingXY.Visible = True
                Case 1
                    Dim robotApplicationMode As Integer = CInt(UnitDataN("robotApplicationMode"))
                    If robotApplicationMode = 0 Then 'X-Y-D
                        grpCurrentSettingXYT.Visible = True
                        grpCurrentSettingXYT.Location = New Point(13, 506)

                        calCurrentAxisTheta.DataIdent = "currentPosTheta"
                        calCurrentAxisTheta.Caption = GetText("calCurrentAxisAngle")
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the multi-point list with one row per point, pointNumMulti rows in total. Each row
    ''' holds the point index followed by the expected standard X/Y and the measured X/Y, all read
    ''' by key suffix. For example, row 2 reads expStdX2, expStdY2, expMeasX2 and expMeasY2.
    ''' </summary>
    Private Sub RefListPointM()

        Dim pointNumber As Integer = CInt(UnitDataN("pointNumMulti"))
        ' Clearing first keeps rows from an earlier, larger point count from remaining after the
        ' count shrinks.
        lstPositionM.Items.Clear()
        Dim item As ListViewItem
        Dim ite As Integer
        ' A pointNumMulti of 0 runs no iterations and leaves the list empty.
        For ite = 0 To pointNumber - 1 Step 1
            item = New ListViewItem()

            ' The row is added before its text and sub-items are set. Because the list holds the
            ' same item object, the later assignments still appear in the list.
            lstPositionM.Items.Add(item)
            item.Text = (ite).ToString

            item.SubItems.Add(Me.UnitDataS("expStdX" & ite.ToString))
            item.SubItems.Add(Me.UnitDataS("expStdY" & ite.ToString))

            item.SubItems.Add(Me.UnitDataS("expMeasX" & ite.ToString))
            item.SubItems.Add(Me.UnitDataS("expMeasY" & ite.ToString))
        Next ite
        ' selectIndexM must lie in 0 to pointNumMulti − 1. The chosen row is focused and selected
        ' again after the rebuild.
        lstPositionM.Items(selectIndexM).Focused = True
        lstPositionM.Items(selectIndexM).Selected = True
    End Sub

    ''' <summary>
    ''' Builds the edge-mode list from pointNumSide. It uses the same row layout as RefListPointM
    ''' plus an axis column between the index and the coordinates, and restores the row at
    ''' selectIndex.
    ''' </summary>
    Private Sub RefListPoint()
        Dim pointNumber As Integer = CInt(UnitDataN("pointNumSide"))
        lstPosition.Items.Clear()
        Dim item As ListViewItem
        Dim ite As Integer
        For ite = 0 To pointNumber - 1 Step 1
            item = New ListViewItem()

            lstPosition.Items.Add(item)
            item.Text = (ite).ToString

            ' measAxis maps 0 to AxisX0, 1 to AxisX1 and 2 to AxisY0. Every other value, for
            ' example 3 or 5, falls through to AxisY1.
            If Me.UnitDataN("measAxis" & ite.ToString) = 0 Then
                item.SubItems.Add(GetText("AxisX0"))
            ElseIf Me.UnitDataN("measAxis" & ite.ToString) = 1 Then
                item.SubItems.Add(GetText("AxisX1"))
            ElseIf Me.UnitDataN("measAxis" & ite.ToString) = 2 Then
                item.SubItems.Add(GetText("AxisY0"))
            Else
                item.SubItems.Add(GetText("AxisY1"))
            End If

            ' The coordinate columns come after the axis column, so each row here has five
            ' sub-items, against four in the multi-point list.
            item.SubItems.Add(Me.UnitDataS("expStdX" & ite.ToString))
            item.SubItems.Add(Me.UnitDataS("expStdY" & ite.ToString))

            item.SubItems.Add(Me.UnitDataS("expMeasX" & ite.ToString))
            item.SubItems.Add(Me.UnitDataS("expMeasY" & ite.ToString))
        Next ite
        ' selectIndex must lie in 0 to pointNumSide − 1 for the row to be focused and selected.
        lstPosition.Items(selectIndex).Focused = True
        lstPosition.Items(selectIndex).Selected = True
    End Sub

End Class
