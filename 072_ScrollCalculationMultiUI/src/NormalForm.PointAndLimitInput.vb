' Keeps a point-and-limit input form in step with a unit data store that is read through
' get_UnitDataN/get_UnitDataS and written through set_UnitDataN/set_UnitDataS. ExpressionRefresh
' copies reference limits and current positions into the control set that matches the unit kind
' and the stage or robot type, and changeDataIdent chooses which data keys the limit controls are
' bound to. Two list views edit the same per-point keys (expStdX#, expStdY#, expMeasX#,
' expMeasY#), and each list has its own selected index. Selecting a row loads that point into the
' editors, and the editor change handlers write edits back to the store and copy the text into the
' row. The shared flagIndexChange flag is raised while code fills controls, so those handlers skip
' their write-back, and the angle-point combo boxes list only points whose measuring axis matches
' angleAxis.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "Expression Effective Ctrl Refresh"

    ''' <summary>
    ''' Picks controls in up to three steps. The unit identifier picks stage, robot or any other
    ''' unit, then stageType or robotType picks the axis layout, and for stage types 1, 2, 5 and 6
    ''' thetaType picks the rotary (0) or linear (1) theta controls. A stage or robot type with no
    ''' matching Case leaves every control untouched. upperError is copied only when measureType is
    ''' 1, which rdbEdge_CheckedChanged stores whenever the edge option is not checked.
    ''' </summary>
    Private Sub ExpressionRefresh(ByVal unitIdent As String, ByVal stageType As Integer, ByVal robotType As Integer)
        Dim judgeHand As Integer
        ' judgeHand value set.
        If CInt(get_UnitDataN("referenceSetting")) = 1 Then
            judgeHand = CInt(get_UnitDataN("reference"))
        End If

        If unitIdent = STAGEDATA_NAME Then

            ' Stage types 0 and 7 share the lmtXYMove limit controls, and only the
            ' current-position editors differ: X2/Y2 for type 0 and X9/Y9 for type 7.
            Select Case stageType
                ' XY移動
                Case 0, 7
                    lmtXYMoveX.UppValue = get_UnitDataN("refUpperMoveX")
                    lmtXYMoveX.LowValue = get_UnitDataN("refLowerMoveX")
                    lmtXYMoveY.UppValue = get_UnitDataN("refUpperMoveY")
                    lmtXYMoveY.LowValue = get_UnitDataN("refLowerMoveY")
                    If stageType = 0 Then
                        calCurrentAxisX2.CalculateStr = get_UnitDataS("currentPosX")
                        calCurrentAxisY2.CalculateStr = get_UnitDataS("currentPosY")

                    Else
                        calCurrentAxisX9.CalculateStr = get_UnitDataS("currentPosX")
                        calCurrentAxisY9.CalculateStr = get_UnitDataS("currentPosY")

                    End If
                    If get_UnitDataN("measureType") = 1 Then
                        numUpperDiviationXY.Value = get_UnitDataN("upperError")
                    End If

                    ' XYTh移動
                Case 1, 2, 5, 6
                    ' A thetaType other than 0 or 1 sets no limits here, but the current position
                    ' below is still loaded.
                    Dim th As Integer = CInt(get_UnitDataN("thetaType"))
                    Select Case th
                        Case 0
                            lmtXYTMoveX.UppValue = get_UnitDataN("refUpperMoveX")
                            lmtXYTMoveX.LowValue = get_UnitDataN("refLowerMoveX")
                            lmtXYTMoveY.UppValue = get_UnitDataN("refUpperMoveY")
                            lmtXYTMoveY.LowValue = get_UnitDataN("refLowerMoveY")
                            lmtXYTMoveT.UppValue = get_UnitDataN("refUpperMoveTheta")
                            lmtXYTMoveT.LowValue = get_UnitDataN("refLowerMoveTheta")
                            If get_UnitDataN("measureType") = 1 Then
                                numUpperDiviationXYT.Value = get_UnitDataN("upperError")
                            End If
                        Case 1
                            lmtXYLMoveX.UppValue = get_UnitDataN("refUpperMoveX")
                            lmtXYLMoveX.LowValue = get_UnitDataN("refLowerMoveX")
                            lmtXYLMoveY.UppValue = get_UnitDataN("refUpperMoveY")
                            lmtXYLMoveY.LowValue = get_UnitDataN("refLowerMoveY")
                            lmtXYLMoveL.UppValue = get_UnitDataN("refUpperMoveLinearTheta")
                            lmtXYLMoveL.LowValue = get_UnitDataN("refLowerMoveLinearTheta")
                            If get_UnitDataN("measureType") = 1 Then
                                numUpperDiviationXYL.Value = get_UnitDataN("upperError")
                            End If
                    End Select


                    ' Types 5 and 6 write the current position into the X8/Y8 editors and types 1
                    ' and 2 into X1/Y1, whatever the thetaType.
                    If stageType = 5 Or stageType = 6 Then
                        calCurrentAxisX8.CalculateStr = get_UnitDataS("currentPosX")
                        calCurrentAxisY8.CalculateStr = get_UnitDataS("currentPosY")
                    Else

                        calCurrentAxisX1.CalculateStr = get_UnitDataS("currentPosX")
                        calCurrentAxisY1.CalculateStr = get_UnitDataS("currentPosY")
                    End If


                ' Types 3 and 4 fill separate UVW control sets. Type 3 uses the U2/V2/W2 position
                ' editors, and type 4 adds an R limit pair but loads only U, V and W positions
                ' into U1/V1/W1.
                Case 3
                    lmtUVWMoveU.UppValue = get_UnitDataN("refUpperMoveU")
                    lmtUVWMoveU.LowValue = get_UnitDataN("refLowerMoveU")
                    lmtUVWMoveV.UppValue = get_UnitDataN("refUpperMoveV")
                    lmtUVWMoveV.LowValue = get_UnitDataN("refLowerMoveV")
                    lmtUVWMoveW.UppValue = get_UnitDataN("refUpperMoveW")
                    lmtUVWMoveW.LowValue = get_UnitDataN("refLowerMoveW")
                    calCurrentAxisU2.CalculateStr = get_UnitDataS("currentPosU")
                    calCurrentAxisV2.CalculateStr = get_UnitDataS("currentPosV")
                    calCurrentAxisW2.CalculateStr = get_UnitDataS("currentPosW")
                    If get_UnitDataN("measureType") = 1 Then
                        numUpperDiviationUVW.Value = get_UnitDataN("upperError")
                    End If
                Case 4
                    lmtUVWRMoveU.UppValue = get_UnitDataN("refUpperMoveU")
                    lmtUVWRMoveU.LowValue = get_UnitDataN("refLowerMoveU")
                    lmtUVWRMoveV.UppValue = get_UnitDataN("refUpperMoveV")
                    lmtUVWRMoveV.LowValue = get_UnitDataN("refLowerMoveV")
                    lmtUVWRMoveW.UppValue = get_UnitDataN("refUpperMoveW")
                    lmtUVWRMoveW.LowValue = get_UnitDataN("refLowerMoveW")
                    lmtUVWRMoveR.UppValue = get_UnitDataN("refUpperMoveR")
                    lmtUVWRMoveR.LowValue = get_UnitDataN("refLowerMoveR")
                    calCurrentAxisU1.CalculateStr = get_UnitDataS("currentPosU")
                    calCurrentAxisV1.CalculateStr = get_UnitDataS("currentPosV")
                    calCurrentAxisW1.CalculateStr = get_UnitDataS("currentPosW")
                    If get_UnitDataN("measureType") = 1 Then
                        numUpperDiviationUVWR.Value = get_UnitDataN("upperError")
                    End If

            End Select

        ElseIf unitIdent = ROBOTDATA_NAME Then

            ' Robot type 0 uses the same controls as stage type 0, and robot types 1 and 2 both
            ' use the XYT limit controls.
            Select Case robotType
                Case 0
                    lmtXYMoveX.UppValue = get_UnitDataN("refUpperMoveX")
                    lmtXYMoveX.LowValue = get_UnitDataN("refLowerMoveX")
                    lmtXYMoveY.UppValue = get_UnitDataN("refUpperMoveY")
                    lmtXYMoveY.LowValue = get_UnitDataN("refLowerMoveY")
                    calCurrentAxisX2.CalculateStr = get_UnitDataS("currentPosX")
                    calCurrentAxisY2.CalculateStr = get_UnitDataS("currentPosY")

                    If get_UnitDataN("measureType") = 1 Then
                        numUpperDiviationXY.Value = get_UnitDataN("upperError")
                    End If
                Case 1
                    lmtXYTMoveX.UppValue = get_UnitDataN("refUpperMoveX")
                    lmtXYTMoveX.LowValue = get_UnitDataN("refLowerMoveX")
                    lmtXYTMoveY.UppValue = get_UnitDataN("refUpperMoveY")
                    lmtXYTMoveY.LowValue = get_UnitDataN("refLowerMoveY")
                    lmtXYTMoveT.UppValue = get_UnitDataN("refUpperMoveTheta")
                    lmtXYTMoveT.LowValue = get_UnitDataN("refLowerMoveTheta")
                    ' Robot type 1 loads the current position only when robotApplicationMode is 0,
                    ' and robot type 2 below never loads one.
                    Dim appMode As Integer = CInt(get_UnitDataN("robotApplicationMode"))
                    If appMode = 0 Then
                        calCurrentAxisX1.CalculateStr = get_UnitDataS("currentPosX")
                        calCurrentAxisY1.CalculateStr = get_UnitDataS("currentPosY")
                    End If
                    If get_UnitDataN("measureType") = 1 Then
                        numUpperDiviationXYT.Value = get_UnitDataN("upperError")
                    End If

                Case 2

                    lmtXYTMoveX.UppValue = get_UnitDataN("refUpperMoveX")
                    lmtXYTMoveX.LowValue = get_UnitDataN("refLowerMoveX")
                    lmtXYTMoveY.UppValue = get_UnitDataN("refUpperMoveY")
                    lmtXYTMoveY.LowValue = get_UnitDataN("refLowerMoveY")
                    lmtXYTMoveT.UppValue = get_UnitDataN("refUpperMoveTheta")
                    lmtXYTMoveT.LowValue = get_UnitDataN("refLowerMoveTheta")
                    If get_UnitDataN("measureType") = 1 Then
                        numUpperDiviationXYT.Value = get_UnitDataN("upperError")
                    End If

            End Select
        Else
            ' Any unit that is neither stage nor robot gets the XYT limits and no current
            ' position.
            lmtXYTMoveX.UppValue = get_UnitDataN("refUpperMoveX")
            lmtXYTMoveX.LowValue = get_UnitDataN("refLowerMoveX")
            lmtXYTMoveY.UppValue = get_UnitDataN("refUpperMoveY")
            lmtXYTMoveY.LowValue = get_UnitDataN("refLowerMoveY")
            lmtXYTMoveT.UppValue = get_UnitDataN("refUpperMoveTheta")
            lmtXYTMoveT.LowValue = get_UnitDataN("refLowerMoveTheta")

            If get_UnitDataN("measureType") = 1 Then
                numUpperDiviationXYT.Value = get_UnitDataN("upperError")
            End If
        End If

    End Sub

#End Region

#Region "Handles Auto Measurement"

    ''' <summary>
    ''' The autoMeasure flag is cleared before judgeConditionRefresh runs, so the refresh already
    ''' sees it at 0.
    ''' </summary>
    Private Sub btnMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasure.Click

        '' 自動計測フラグを落とす.
        set_UnitDataN("autoMeasure", 0)

        Call judgeConditionRefresh()

    End Sub

#End Region

#Region "rdbEdge Checked Change Handle"

    ''' <summary>
    ''' The edge option maps to measureType 0 and anything else to 1. calcParameterRefresh runs
    ''' after the store so it sees the new type.
    ''' </summary>
    Private Sub rdbEdge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbEdge.CheckedChanged
        If rdbEdge.Checked Then
            ' 計測方法
            set_UnitDataN("measureType", 0)
        Else
            ' 計測方法
            set_UnitDataN("measureType", 1)
        End If
        Call calcParameterRefresh()
    End Sub

#End Region

#Region "角倍率算出時の指定軸角&指定点設定"

    ''' <summary>
    ''' 角倍率算出方法変更時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdbCalc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb2Point.CheckedChanged, rdbCalc.CheckedChanged
        ' Both radios route here, and RefAngleMethod takes the mode from the stored angleMethod
        ' rather than from the radio that raised the event.
        RefAngleMethod()
    End Sub

    ''' <summary>
    ''' 角倍率算出時の計算方法設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefAngleMethod()

        ' Mode 0 picks the two angle points from combo boxes, which RefComboBox rebuilds. Any
        ' other mode hides the combo boxes and shows the direct angle editors with standard and
        ' measured angle captions.
        If get_UnitDataN("angleMethod") = 0 Then
            '2点から
            cmbAnglePoint1.Visible = True
            cmbAnglePoint0.Visible = True
            calcAnglePoint0.Visible = False
            calcAnglePoint1.Visible = False
            lblAngle0.Text = GetText("Point0")
            lblAngle1.Text = GetText("Point1")
            RefComboBox()
        Else
            '直接入力
            cmbAnglePoint1.Visible = False
            cmbAnglePoint0.Visible = False
            calcAnglePoint0.Visible = True
            calcAnglePoint1.Visible = True
            lblAngle0.Text = GetText("StdAngle")
            lblAngle1.Text = GetText("MeasAngle")

        End If


    End Sub

    ''' <summary>
    ''' コンボボックス初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefComboBox()
        Dim pointNum As Integer
        Dim selectPoint0 As Integer
        Dim selectPoint1 As Integer
        Dim i As Integer

        ' The flag makes both combo SelectedIndexChanged handlers return early while items are
        ' cleared and reselected below. Without it they would store intermediate selections into
        ' anglePoint0 and anglePoint1.
        flagIndexChange = True

        pointNum = CInt(get_UnitDataN("pointNumSide"))
        selectPoint0 = CInt(get_UnitDataN("anglePoint0"))
        selectPoint1 = CInt(get_UnitDataN("anglePoint1"))

        ' Each list starts with the none entry at index 0, which GetSelectPoint maps to -1.
        cmbAnglePoint0.Items.Clear()
        cmbAnglePoint1.Items.Clear()
        cmbAnglePoint0.Items.Add(GetText("cbAnglePointNone"))
        cmbAnglePoint1.Items.Add(GetText("cbAnglePointNone"))
        ' Only points on the angle axis are listed. measAxis is 0 or 1 for X and 2 or 3 for Y, so
        ' integer division by 2 gives 0 for X and 1 for Y. Example: with measAxis 0, 2, 1, 3 for
        ' points 0 to 3 and angleAxis 0, each list becomes none, No.0, No.2.
        For i = 0 To pointNum - 1
            If (CInt(get_UnitDataN("measAxis" & i.ToString)) \ 2) = CInt(get_UnitDataN("angleAxis")) Then

                cmbAnglePoint0.Items.Add("No." & i.ToString)
                cmbAnglePoint1.Items.Add("No." & i.ToString)

            End If
        Next

        ' A stored point beyond the current point count, for example after valPointNum shrinks, is
        ' treated as none.
        If selectPoint0 > pointNum - 1 Then
            selectPoint0 = -1
        End If
        If selectPoint1 > pointNum - 1 Then
            selectPoint1 = -1
        End If

        ' A stored point is reselected by its No.# text only if it still lies on the angle axis.
        ' Otherwise the box shows none and -1 is written back, so the stored value matches what
        ' the list can show.
        If Not selectPoint0 = -1 And (CInt(get_UnitDataN("measAxis" & selectPoint0.ToString)) \ 2) = CInt(get_UnitDataN("angleAxis")) Then
            cmbAnglePoint0.SelectedItem = "No." & selectPoint0.ToString
        Else
            cmbAnglePoint0.SelectedIndex = 0
            set_UnitDataN("anglePoint0", -1)
        End If
        If Not selectPoint1 = -1 And (CInt(get_UnitDataN("measAxis" & selectPoint1.ToString)) \ 2) = CInt(get_UnitDataN("angleAxis")) Then
            cmbAnglePoint1.SelectedItem = "No." & selectPoint1.ToString
        Else
            cmbAnglePoint1.SelectedIndex = 0
            set_UnitDataN("anglePoint1", -1)
        End If
        ' The flag is lowered only after both selections are in place.
        flagIndexChange = False

    End Sub

    ''' <summary>
    ''' 選択ポイント切替時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstPosition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPosition.SelectedIndexChanged
        ' The flag stops the four editor CalculateChanged handlers from writing while the editors
        ' are loaded for the newly selected point.
        flagIndexChange = True

        ' An empty list leaves the editors as they are, but the flag must still be lowered here or
        ' later edits would be skipped until something else clears it.
        If lstPosition.Items.Count = 0 Then
            flagIndexChange = False
            Exit Sub
        End If

        ' With no focused item, selectIndex keeps its previous value and the editors reload the
        ' point already shown.
        If lstPosition.FocusedItem IsNot Nothing Then
            selectIndex = lstPosition.FocusedItem.Index
        End If

        lblNo.Text = GetText("No") & selectIndex.ToString

        ''キャプション
        calcStandX.Caption = GetText("StdPos") & "X :" & selectIndex.ToString
        calcStandY.Caption = GetText("StdPos") & "Y :" & selectIndex.ToString
        calcMeasX.Caption = GetText("MeasPos") & "X :" & selectIndex.ToString
        calcMeasY.Caption = GetText("MeasPos") & "Y :" & selectIndex.ToString


        ''計測高さ(X or Y)
        AxisXY_Check()

        ''標準位置
        calcStandX.CalculateStr = get_UnitDataS("expStdX" & selectIndex.ToString)
        calcStandY.CalculateStr = get_UnitDataS("expStdY" & selectIndex.ToString)

        ''計測位置
        calcMeasX.CalculateStr = get_UnitDataS("expMeasX" & selectIndex.ToString)
        calcMeasY.CalculateStr = get_UnitDataS("expMeasY" & selectIndex.ToString)

        ''校正地DataIdent
        '' Measured Coordinate - X
        calcMeasX.DataIdent = "expMeasX" & selectIndex.ToString

        '' Measured Coordinate - Y
        calcMeasY.DataIdent = "expMeasY" & selectIndex.ToString

        '' Standard Coordinate - X
        calcStandX.DataIdent = "expStdX" & selectIndex.ToString

        '' Standard Coordinate - Y
        calcStandY.DataIdent = "expStdY" & selectIndex.ToString

        '計測軸データIdent
        rdbAxisPosX0.DataIdent = "measAxis" & selectIndex.ToString
        ' All four axis radios share the one measAxis key of the selected point, and each radio
        ' stands for a different value from 0 to 3.
        rdbAxisPosX1.DataIdent = "measAxis" & selectIndex.ToString
        rdbAxisPosY0.DataIdent = "measAxis" & selectIndex.ToString
        rdbAxisPosY1.DataIdent = "measAxis" & selectIndex.ToString

        flagIndexChange = False
    End Sub

    ''' <summary>
    ''' All four axis radios share this handler, and the If chain acts on whichever radio is now
    ''' checked. It stores 0 to 3 and shows the axis name in column 1 of the row at selectIndex.
    ''' RefComboBox then refilters the angle points, because the point may have moved onto or off
    ''' the angle axis.
    ''' </summary>
    Private Sub rdbAxisPosX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbAxisPosY0.CheckedChanged, rdbAxisPosX0.CheckedChanged, rdbAxisPosY1.CheckedChanged, rdbAxisPosX1.CheckedChanged

        If rdbAxisPosX0.Checked Then
            set_UnitDataN("measAxis" & selectIndex.ToString, 0)
            lstPosition.Items(selectIndex).SubItems(1).Text = GetText("AxisX0")

        ElseIf rdbAxisPosX1.Checked Then
            set_UnitDataN("measAxis" & selectIndex.ToString, 1)
            lstPosition.Items(selectIndex).SubItems(1).Text = GetText("AxisX1")
        ElseIf rdbAxisPosY0.Checked Then
            set_UnitDataN("measAxis" & selectIndex.ToString, 2)
            lstPosition.Items(selectIndex).SubItems(1).Text = GetText("AxisY0")
        ElseIf rdbAxisPosY1.Checked Then
            set_UnitDataN("measAxis" & selectIndex.ToString, 3)
            lstPosition.Items(selectIndex).SubItems(1).Text = GetText("AxisY1")
        End If
        Call RefComboBox()


    End Sub

    ''' <summary>
    ''' This is skipped while code loads the editors. Otherwise the edit goes to the expStdX key of
    ''' selectIndex and into column 2 of that row; columns 2 to 5 hold standard X, standard Y,
    ''' measured X and measured Y.
    ''' </summary>
    Private Sub calcStandX_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcStandX.CalculateChanged
        If flagIndexChange Then Exit Sub
        set_UnitDataS("expStdX" & selectIndex.ToString, calcStandX.CalculateStr)
        lstPosition.Items(selectIndex).SubItems(2).Text = calcStandX.CalculateStr
    End Sub

    Private Sub calcStandY_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcStandY.CalculateChanged
        If flagIndexChange Then Exit Sub
        set_UnitDataS("expStdY" & selectIndex.ToString, calcStandY.CalculateStr)
        lstPosition.Items(selectIndex).SubItems(3).Text = calcStandY.CalculateStr
    End Sub

    Private Sub calcMeasX_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcMeasX.CalculateChanged
        If flagIndexChange Then Exit Sub
        set_UnitDataS("expMeasX" & selectIndex.ToString, calcMeasX.CalculateStr)
        lstPosition.Items(selectIndex).SubItems(4).Text = calcMeasX.CalculateStr
    End Sub

    Private Sub calcMeasY_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcMeasY.CalculateChanged
        If flagIndexChange Then Exit Sub
        set_UnitDataS("expMeasY" & selectIndex.ToString, calcMeasY.CalculateStr)
        lstPosition.Items(selectIndex).SubItems(5).Text = calcMeasY.CalculateStr
    End Sub

    ''' <summary>
    ''' Changing the angle axis changes which points qualify, so the combo lists are rebuilt.
    ''' </summary>
    Private Sub rdbAxisAngleX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbAxisAngleY.CheckedChanged, rdbAxisAngleX.CheckedChanged
        Call RefComboBox()
    End Sub

    ''' <summary>
    ''' Stores the chosen point number, or -1 for none, through GetSelectPoint, and is skipped
    ''' during RefComboBox's own rebuild.
    ''' </summary>
    Private Sub cmbAnglePoint0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnglePoint0.SelectedIndexChanged
        If flagIndexChange Then Exit Sub
        If Not flagIndexChange Then
            set_UnitDataN("anglePoint0", GetSelectPoint(0))
        End If
    End Sub

    Private Sub cmbAnglePoint1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnglePoint1.SelectedIndexChanged
        If flagIndexChange Then Exit Sub
        If Not flagIndexChange Then
            set_UnitDataN("anglePoint1", GetSelectPoint(1))
        End If
    End Sub


    ''' <summary>
    ''' コンボボックス選択肢取得
    ''' </summary>
    ''' <param name="point"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSelectPoint(ByVal point As Integer) As Integer
        ' The combo index is not the point number, because only points on the angle axis are
        ' listed, so the number is read from the item text. Index 0 is the none entry and maps to
        ' -1. Example: with items none, No.0, No.2 and index 2 selected, the text No.2 splits on
        ' the dot into No and 2, and 2 is returned.
        Dim Index As Integer

        Dim selectStr As String

        Dim retPoint() As String

        ' Any point argument other than 0 reads the second combo box.
        If point = 0 Then
            Index = cmbAnglePoint0.SelectedIndex
            selectStr = cmbAnglePoint0.SelectedItem.ToString
        Else
            Index = cmbAnglePoint1.SelectedIndex
            selectStr = cmbAnglePoint1.SelectedItem.ToString
        End If

        If Index = 0 Then
            Index = -1
        Else
            retPoint = Split(selectStr, ".", , CompareMethod.Binary)
            Index = CInt(retPoint(1))
        End If
        Return Index
    End Function

#End Region


#Region "真値"
    ''' <summary>
    ''' 選択座標切替時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstPositionM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPositionM.SelectedIndexChanged
        ' This follows the same loading sequence as lstPosition, but for the true-value list with
        ' its own selectIndexM and no axis radios. It uses the same expStdX#, expStdY#, expMeasX#
        ' and expMeasY# keys, so both lists edit one set of per-point values.
        flagIndexChange = True

        If lstPositionM.Items.Count = 0 Then
            flagIndexChange = False
            Exit Sub
        End If
        ' Without a focused item, selectIndexM stays as before.
        If lstPositionM.FocusedItem IsNot Nothing Then
            selectIndexM = lstPositionM.FocusedItem.Index
        End If

        lblNoM.Text = GetText("No") & selectIndexM.ToString

        ''キャプション
        calcStandXM.Caption = GetText("StdPos") & "X :" & selectIndexM.ToString
        calcStandYM.Caption = GetText("StdPos") & "Y :" & selectIndexM.ToString
        calcMeasXM.Caption = GetText("MeasPos") & "X :" & selectIndexM.ToString
        calcMeasYM.Caption = GetText("MeasPos") & "Y :" & selectIndexM.ToString

        ''標準位置
        calcStandXM.CalculateStr = get_UnitDataS("expStdX" & selectIndexM.ToString)
        calcStandYM.CalculateStr = get_UnitDataS("expStdY" & selectIndexM.ToString)

        ''計測位置
        calcMeasXM.CalculateStr = get_UnitDataS("expMeasX" & selectIndexM.ToString)
        calcMeasYM.CalculateStr = get_UnitDataS("expMeasY" & selectIndexM.ToString)

        '' DataIdentの「No.#」を変更します。
        '' Measured Coordinate - X
        calcMeasXM.DataIdent = "expMeasX" & selectIndexM.ToString

        '' Measured Coordinate - Y
        calcMeasYM.DataIdent = "expMeasY" & selectIndexM.ToString

        '' Standard Coordinate - X
        calcStandXM.DataIdent = "expStdX" & selectIndexM.ToString

        '' Standard Coordinate - Y
        calcStandYM.DataIdent = "expStdY" & selectIndexM.ToString

        flagIndexChange = False
    End Sub

    ''' <summary>
    ''' Writes through to the shared key and copies the text into column 1. This list has no axis
    ''' column, so columns 1 to 4 hold standard X, standard Y, measured X and measured Y.
    ''' </summary>
    Private Sub calcStandXM_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcStandXM.CalculateChanged
        If flagIndexChange Then Exit Sub
        set_UnitDataS("expStdX" & selectIndexM.ToString, calcStandXM.CalculateStr)
        lstPositionM.Items(selectIndexM).SubItems(1).Text = calcStandXM.CalculateStr
    End Sub

    Private Sub calcStandYM_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcStandYM.CalculateChanged
        If flagIndexChange Then Exit Sub
        set_UnitDataS("expStdY" & selectIndexM.ToString, calcStandYM.CalculateStr)
        lstPositionM.Items(selectIndexM).SubItems(2).Text = calcStandYM.CalculateStr
    End Sub

    Private Sub calcMeasXM_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcMeasXM.CalculateChanged
        If flagIndexChange Then Exit Sub
        set_UnitDataS("expMeasX" & selectIndexM.ToString, calcMeasXM.CalculateStr)
        lstPositionM.Items(selectIndexM).SubItems(3).Text = calcMeasXM.CalculateStr
    End Sub

    Private Sub calcMeasYM_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcMeasYM.CalculateChanged
        If flagIndexChange Then Exit Sub
        set_UnitDataS("expMeasY" & selectIndexM.ToString, calcMeasYM.CalculateStr)
        lstPositionM.Items(selectIndexM).SubItems(4).Text = calcMeasYM.CalculateStr
    End Sub

#End Region


    ''' <summary>
    ''' selectIndexM is reset to 0 before RefListPointM rebuilds, so it cannot point past the new
    ''' last row.
    ''' </summary>
    Private Sub valPointNumM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valPointNumM.ValueChanged
        selectIndexM = 0
        Call RefListPointM()
    End Sub
    ''' <summary>
    ''' selectIndex gets the same reset. RefComboBox follows because the set of candidate angle
    ''' points depends on the point count.
    ''' </summary>
    Private Sub valPointNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valPointNum.ValueChanged
        selectIndex = 0
        Call RefListPoint()
        Call RefComboBox()
    End Sub

    ''' <summary>
    ''' 計測軸変更
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AxisXY_Check()
        ' Checks the radio matching the stored measAxis (0 X0, 1 X1, 2 Y0, 3 Y1), and any other
        ' value leaves the previous radio checked. When the check moves,
        ' rdbAxisPosX_CheckedChanged runs without a flagIndexChange guard. selectIndex already
        ' names the point being loaded, so the handler writes back the value just read and
        ' refreshes that row and the angle combo boxes.
        Select Case CInt(get_UnitDataN("measAxis" & selectIndex.ToString))
            Case 0
                rdbAxisPosX0.Checked = True

            Case 1
                rdbAxisPosX1.Checked = True

            Case 2
                rdbAxisPosY0.Checked = True

            Case 3
                rdbAxisPosY1.Checked = True

        End Select

    End Sub

    ''' <summary>
    ''' The noise-ignore settings group is enabled only while least squares is chosen.
    ''' </summary>
    Private Sub rdoLeastSquare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLeastSquare.CheckedChanged
        If rdoLeastSquare.Checked Then
            grpNoiseIgnoreSetting.Enabled = True
        Else
            grpNoiseIgnoreSetting.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' RefCtrlJudge runs on every check-state change of the reference setting box.
    ''' </summary>
    Private Sub chkRefSetting_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRefSetting.CheckStateChanged
        RefCtrlJudge()
    End Sub

#Region "change limit Dataidents"
    Private Sub changeDataIdent()
        If get_UnitDataN("referenceSetting") = 1 Then
            lmtUVWMoveU.DataIdentLow = ""
            lmtUVWMoveU.DataIdentUpp = ""
            lmtUVWMoveV.DataIdentLow = ""
            lmtUVWMoveV.DataIdentUpp = ""
            lmtUVWMoveW.DataIdentLow = ""
            lmtUVWMoveW.DataIdentUpp = ""

            lmtUVWRMoveU.DataIdentLow = ""
            lmtUVWRMoveU.DataIdentUpp = ""
            lmtUVWRMoveV.DataIdentLow = ""
            lmtUVWRMoveV.DataIdentUpp = ""
            lmtUVWRMoveW.DataIdentLow = ""
            lmtUVWRMoveW.DataIdentUpp = ""
            lmtUVWRMoveR.DataIdentLow = ""
            lmtUVWRMoveR.DataIdentUpp = ""

            lmtXYLMoveX.DataIdentLow = ""
            lmtXYLMoveX.DataIdentUpp = ""
            lmtXYLMoveY.DataIdentLow = ""
            lmtXYLMoveY.DataIdentUpp = ""
            lmtXYLMoveL.DataIdentLow = ""
            lmtXYLMoveL.DataIdentUpp = ""

            lmtXYTMoveX.DataIdentLow = ""
            lmtXYTMoveX.DataIdentUpp = ""
            lmtXYTMoveY.DataIdentLow = ""
            lmtXYTMoveY.DataIdentUpp = ""
            lmtXYTMoveT.DataIdentLow = ""
            lmtXYTMoveT.DataIdentUpp = ""

            lmtXYMoveX.DataIdentLow = ""
            lmtXYMoveX.DataIdentUpp = ""
            lmtXYMoveY.DataIdentLow = ""
            lmtXYMoveY.DataIdentUpp = ""
        Else

            lmtUVWMoveU.DataIdentLow = "lowerMoveU"
            lmtUVWMoveU.DataIdentUpp = "upperMoveU"
            lmtUVWMoveV.DataIdentLow = "lowerMoveV"
            lmtUVWMoveV.DataIdentUpp = "upperMoveV"
            lmtUVWMoveW.DataIdentLow = "lowerMoveW"
            lmtUVWMoveW.DataIdentUpp = "upperMoveW"

            lmtUVWRMoveU.DataIdentLow = "lowerMoveU"
            lmtUVWRMoveU.DataIdentUpp = "upperMoveU"
            lmtUVWRMoveV.DataIdentLow = "lowerMoveV"
            lmtUVWRMoveV.DataIdentUpp = "upperMoveV"
            lmtUVWRMoveW.DataIdentLow = "lowerMoveW"
            lmtUVWRMoveW.DataIdentUpp = "upperMoveW"
            lmtUVWRMoveR.DataIdentLow = "lowerMoveR"
            lmtUVWRMoveR.DataIdentUpp = "upperMoveR"

            lmtXYLMoveX.DataIdentLow = "lowerMoveX"
            lmtXYLMoveX.DataIdentUpp = "upperMoveX"
            lmtXYLMoveY.DataIdentLow = "lowerMoveY"
            lmtXYLMoveY.DataIdentUpp = "upperMoveY"
            lmtXYLMoveL.DataIdentLow = "lowerMoveLinearTheta"
            lmtXYLMoveL.DataIdentUpp = "upperMoveLinearTheta"

            lmtXYTMoveX.DataIdentLow = "lowerMoveX"
            lmtXYTMoveX.DataIdentUpp = "upperMoveX"
            lmtXYTMoveY.DataIdentLow = "lowerMoveY"
            lmtXYTMoveY.DataIdentUpp = "upperMoveY"
            lmtXYTMoveT.DataIdentLow = "lowerMoveTheta"
            lmtXYTMoveT.DataIdentUpp = "upperMoveTheta"

            lmtXYMoveX.DataIdentLow = "lowerMoveX"
            lmtXYMoveX.DataIdentUpp = "upperMoveX"
            lmtXYMoveY.DataIdentLow = "lowerMoveY"
            lmtXYMoveY.DataIdentUpp = "upperMoveY"
        End If

        ' After the binding above, one axis is rebound for machine types 5 and 6 (theta or
        ' linear-theta controls chosen by thetaType) and type 7 (XY controls). moveAxis 0 binds Y
        ' and moveAxis 1 binds X. With referenceSetting 1 this leaves only that axis bound;
        ' otherwise it reassigns keys already set. Example: machineType 7, moveAxis 0 and
        ' referenceSetting 1 leave only lmtXYMoveY bound, to lowerMoveY and upperMoveY.
        Dim stageType As Integer = CInt(get_UnitDataN("machineType"))
        Dim moveAxis As Integer
        moveAxis = CInt(get_UnitDataN("moveAxis"))
        Dim thetaType As Integer = CInt(get_UnitDataN("thetaType"))
        If (stageType = 5 Or stageType = 6) And moveAxis = 0 Then
            If thetaType = 0 Then
                lmtXYTMoveY.DataIdentLow = "lowerMoveY"
                lmtXYTMoveY.DataIdentUpp = "upperMoveY"
            ElseIf thetaType = 1 Then
                lmtXYLMoveY.DataIdentLow = "lowerMoveY"
                lmtXYLMoveY.DataIdentUpp = "upperMoveY"
            End If
        End If

        If (stageType = 5 Or stageType = 6) And moveAxis = 1 Then
            If thetaType = 0 Then
                lmtXYTMoveX.DataIdentLow = "lowerMoveX"
                lmtXYTMoveX.DataIdentUpp = "upperMoveX"
            ElseIf thetaType = 1 Then
                lmtXYLMoveX.DataIdentLow = "lowerMoveX"
                lmtXYLMoveX.DataIdentUpp = "upperMoveX"
            End If
        End If

        If stageType = 7 And moveAxis = 0 Then
            lmtXYMoveY.DataIdentLow = "lowerMoveY"
            lmtXYMoveY.DataIdentUpp = "upperMoveY"
        End If
        If stageType = 7 And moveAxis = 1 Then
            lmtXYMoveX.DataIdentLow = "lowerMoveX"
            lmtXYMoveX.DataIdentUpp = "upperMoveX"
        End If
    End Sub
#End Region

End Class
