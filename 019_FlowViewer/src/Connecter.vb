' Computes the screen route of one line joining two units of a flow diagram. The route is an exit
' point on the start unit, an entry point at the top centre of the end unit, and up to five bend
' points in connecterX/connecterY, where -1 marks a slot that is not used. The constructor stores
' both units, runs CalcPosition when they differ, then sets a line style. CalcPosition chooses a
' route from folder membership and from area (column) and layer (row) numbers; it probes the grid
' through CheckConnecterConflict and GetUnitNoFromPosition, and hands some cross-folder cases to
' ReCalcPosition. The geometry assumes units 160 px wide, columns 180 px apart, rows 46 px apart,
' and heights of 26 px, or 40 px for branches.
Imports System
Imports FzCommonFuncXP
Imports FlowViewer.Common

Public Class Connecter

    ''' <summary>
    ''' The unit the line leaves; its type, folder and grid position decide where the line exits.
    ''' </summary>
    Public startUnit As Unit_Base
    Public endUnit As Unit_Base

    ''' <summary>
    ''' Entry point of the line, which CalcPosition sets to the centre of the end unit's top edge
    ''' (left X + 80).
    ''' </summary>
    Public connecterInX As Integer
    Public connecterInY As Integer
    ''' <summary>
    ''' Exit point on the start unit: either the bottom centre, or the left or right edge at mid
    ''' height for branches and cross-folder links.
    ''' </summary>
    Public connecterOutX As Integer
    Public connecterOutY As Integer
    ''' <summary>
    ''' Five bend points (indices 0 to 4), joined in index order between the exit and entry points;
    ''' CalcPosition resets every slot to -1, so any unused tail reads as -1.
    ''' </summary>
    Public connecterX(4) As Integer
    Public connecterY(4) As Integer

    ''' <summary>
    ''' Set by SetLineStyle: 1 when the start unit number is greater than the end unit number,
    ''' otherwise 2, including when they are equal.
    ''' </summary>
    Public lineStyle As Integer

    ''' <summary>
    ''' When start and end are the same unit, CalcPosition is skipped, so no coordinates are
    ''' computed and only the line style is set.
    ''' </summary>
    Public Sub New(absUnitParaList As List(Of FlowViewerForm.AbsUnitPara), m_AllUnitList As List(Of Unit_Base), ByRef startUnit As Unit_Base, ByRef endUnit As Unit_Base)
        Me.startUnit = startUnit
        Me.endUnit = endUnit
        If startUnit.UnitNo <> endUnit.UnitNo Then
            CalcPosition(absUnitParaList, m_AllUnitList)
        End If
        SetLineStyle(startUnit.UnitNo, endUnit.UnitNo)
    End Sub

    Private Sub CalcPosition(absUnitParaList As List(Of FlowViewerForm.AbsUnitPara), m_AllUnitList As List(Of Unit_Base))
        Dim i As Integer
        Dim stParentNo As Integer
        Dim edParentNo As Integer

        Dim absStUnitAreaNo As Integer
        Dim absEdUnitAreaNo As Integer
        Dim absStUnitLayerNo As Integer
        Dim absEdUnitLayerNo As Integer
        Dim absStLocation As Point
        Dim absEdLocation As Point
        Dim unitHeight As Integer
        Dim calcFlg As Boolean

        Dim firstStParentNo As Integer
        Dim firstEdParentNo As Integer
        Dim unitRightStX As Integer
        Dim unitRightEdX As Integer
        Dim stOtherTaskRightX As Integer
        Dim topParallUnit As Unit_Base
        Dim stFolderEndAreaNo As Integer
        Dim edFolderEndAreaNo As Integer
        Dim tfl_IsSameLevelConnect As Boolean
        Dim topParallelTaskNo As Integer
        Dim sameConditionConnectFlg As Boolean

        Dim startFolderUnit_2 As Unit_Base
        Dim wkStUnit As Unit_Base
        Dim branchUnit As Unit_Base
        Dim wkUnit As Unit_Base
        Dim baseParallUnit As Unit_Base

        ' Unit numbers serve as indexes into both absUnitParaList and m_AllUnitList, so the two
        ' lists must stay in step.
        stParentNo = startUnit.UnitNo
        edParentNo = endUnit.UnitNo

        ' 始点単位ユニットのエリア/レイヤ番号座標
        absStUnitAreaNo = absUnitParaList(stParentNo).absUnitAreaNo
        absEdUnitAreaNo = absUnitParaList(edParentNo).absUnitAreaNo
        absStUnitLayerNo = absUnitParaList(stParentNo).absUnitLayerNo
        absEdUnitLayerNo = absUnitParaList(edParentNo).absUnitLayerNo

        ' 始点単位ユニットの左上座標
        absStLocation = New Point(absUnitParaList(stParentNo).absUnitLocX, absUnitParaList(stParentNo).absUnitLocY)
        absEdLocation = New Point(absUnitParaList(edParentNo).absUnitLocX, absUnitParaList(edParentNo).absUnitLocY)

        ' 初期化
        For i = 0 To connecterX.Length - 1 Step 1
            connecterX(i) = -1
            connecterY(i) = -1
        Next

        ' ユニットの高さを調査(分岐の場合40、その他26)
        unitHeight = GetUnitHeigth(startUnit)

        calcFlg = False

        ' The entry point sits 80 px from the end unit's left edge, which is half the 160 px unit
        ' width, on its top edge.
        connecterInX = absEdLocation.X + 80
        connecterInY = absEdLocation.Y

        ' An equal SeniorFolderNo means both units sit directly in the same folder; otherwise the
        ' cross-folder path in the Else branch is taken.
        If startUnit.SeniorFolderNo = endUnit.SeniorFolderNo Then
            ' 同じフォルダ(配下)の場合
            If absStUnitAreaNo = absEdUnitAreaNo Then   ' エリアNoが等しい場合
                ' Layers that are only one apart need no probing. With a larger gap the column
                ' between the units is checked, and a True result from CheckConnecterConflict
                ' means nothing stands in the way.
                If absStUnitLayerNo + 1 < absEdUnitLayerNo Then
                    calcFlg = CheckConnecterConflict(absStUnitAreaNo, absStUnitLayerNo, absEdUnitAreaNo, absEdUnitLayerNo, absStLocation, absEdLocation,
                                                     absUnitParaList, m_AllUnitList)
                End If

                ' A straight vertical line from bottom centre to top centre is enough here, so
                ' every bend slot stays -1. An end unit in the same area but on the same or an
                ' earlier layer falls through to the routes below.
                If (absStUnitLayerNo + 1 = absEdUnitLayerNo) OrElse (calcFlg = True) Then
                    ' 同じレイヤの場合
                    connecterOutX = absStLocation.X + 80
                    connecterOutY = absStLocation.Y + unitHeight

                    Exit Sub
                End If
            End If

            ' 同じレイヤ以外の場合
            If startUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_BRANCH Then
                ' Branch units leave from the side that faces the end unit's area, at half their
                ' 40 px height, with the first bend 5 px outside that edge. Example: a branch at
                ' (200, 100) with the end to its right exits at (360, 120) and bends at (365,
                ' 120).
                If absEdUnitAreaNo < absStUnitAreaNo Then
                    ' 左始点の場合
                    connecterOutX = absStLocation.X
                    connecterX(0) = connecterOutX - 5
                Else
                    ' 右始点の場合
                    connecterOutX = absStLocation.X + 160 - 0
                    connecterX(0) = connecterOutX + 5
                End If

                connecterOutY = CInt(absStLocation.Y + unitHeight / 2)
                connecterY(0) = connecterOutY

                ' If the path is clear, one bend at (connecterInX, connecterOutY) draws a
                ' horizontal run to a point above the end unit and then a drop. Otherwise the
                ' route falls through to the shared tail at the end of the method.
                If absStUnitLayerNo < absEdUnitLayerNo Then
                    calcFlg = CheckConnecterConflict(absStUnitAreaNo, absStUnitLayerNo, absEdUnitAreaNo, absEdUnitLayerNo, absStLocation, absEdLocation,
                                                     absUnitParaList, m_AllUnitList)
                    If calcFlg = True Then
                        connecterX(0) = connecterInX
                        connecterY(0) = connecterOutY
                        Exit Sub
                    End If
                End If
            Else
                connecterOutX = absStLocation.X + 80
                connecterOutY = absStLocation.Y + unitHeight

                ' Passing area 0 for both units makes the conflict check skip its horizontal pass,
                ' so it probes only the start unit's own column down to the end layer.
                If absStUnitLayerNo + 1 < absEdUnitLayerNo Then
                    calcFlg = CheckConnecterConflict(0, absStUnitLayerNo, 0, absEdUnitLayerNo, absStLocation, absEdLocation,
                                     absUnitParaList, m_AllUnitList)
                End If
                ' The column is clear, so the line drops to 8 px above the end unit and then runs
                ' sideways to its centre.
                If (calcFlg = True) OrElse (absStUnitLayerNo + 1 = absEdUnitLayerNo) Then
                    connecterX(0) = connecterOutX
                    connecterY(0) = connecterInY - 8

                    connecterX(1) = connecterInX
                    connecterY(1) = connecterY(0)

                    Exit Sub
                Else
                    ' The column is blocked, so the line drops 8 px below the start, moves 85 px
                    ' (half the width plus 5) into the gap beside the start's column, descends to
                    ' 8 px above the end, then runs to its centre. Example: a start at X 200 with
                    ' the end to the right gives bends at X 280, 365, 365 and then connecterInX.
                    connecterX(0) = connecterOutX
                    connecterY(0) = connecterOutY + 8
                    If absEdUnitAreaNo < absStUnitAreaNo Then
                        connecterX(1) = connecterX(0) - 80 - 5
                    Else
                        connecterX(1) = connecterX(0) + 80 + 5
                    End If
                    connecterY(1) = connecterY(0)
                    connecterX(2) = connecterX(1)
                    connecterY(2) = connecterInY - 8
                    connecterX(3) = connecterInX
                    connecterY(3) = connecterY(2)

                    Exit Sub
                End If
            End If
        Else
            ' 異なったフォルダ(配下)の場合

            ' 接点位置
            connecterOutX = absStLocation.X + 160
            ' Cross-folder links exit at the start unit's right edge (left X + 160), at half its
            ' height.
            connecterOutY = CInt(absStLocation.Y + unitHeight / 2)

            ' 共通では最堂家系の2つのユニットNo
            firstStParentNo = 0
            firstEdParentNo = 0

            ' Finds the nearest ancestors of start and end, or the units themselves, that sit in
            ' the same folder. Their right edges and last areas set how far right the line must
            ' detour.
            GetFirstSameParent(firstStParentNo, firstEdParentNo, m_AllUnitList)

            ' 最左座標にある2つのユニットと、その右座標
            startFolderUnit_2 = m_AllUnitList(firstStParentNo)
            wkStUnit = m_AllUnitList(firstEdParentNo)
            unitRightStX = GetUnitRightX(startFolderUnit_2, absUnitParaList)
            unitRightEdX = GetUnitRightX(wkStUnit, absUnitParaList)

            ' フォルダの終了が左側の単位ユニットのどのAreaNoに該当にするか調査
            stFolderEndAreaNo = FolderEndAbsAreaNo(firstStParentNo, absUnitParaList, m_AllUnitList)
            edFolderEndAreaNo = FolderEndAbsAreaNo(firstEdParentNo, absUnitParaList, m_AllUnitList)

            ' 単位ユニットよりも前にある並列先頭があるか調査
            topParallelTaskNo = GetTopParallTask(startUnit, m_AllUnitList)

            ' 分岐の場合
            If (startUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_BRANCH) AndAlso (absStUnitAreaNo > edFolderEndAreaNo) Then
                sameConditionConnectFlg = False

                branchUnit = m_AllUnitList(stParentNo) ' パラメータでも、レベルは等しい

                ' 分岐とANDの関係の場合
                For i = stParentNo + 1 To m_AllUnitList.Count - 1 Step 1
                    wkUnit = m_AllUnitList(i)

                    ' 同じ条件コネクトとかを調査
                    If (branchUnit.UnitLevel = wkUnit.UnitLevel) AndAlso (branchUnit.UnitAreaNo = wkUnit.UnitAreaNo) AndAlso
                          (branchUnit.UnitLayerNo < wkUnit.UnitLayerNo) Then
                        sameConditionConnectFlg = True
                        Exit For
                    End If
                Next

                ' 同じ条件接続が一つもない場合、とりあえず、ORと同じ条件
                If sameConditionConnectFlg = False Then
                    connecterOutX = absStLocation.X + 80
                    connecterOutY = absStLocation.Y + unitHeight

                    connecterX(0) = connecterOutX
                    connecterY(0) = connecterOutY

                    connecterX(1) = connecterX(0)
                    connecterY(1) = connecterInY - 8

                    connecterX(2) = connecterInX
                    connecterY(2) = connecterY(1)

                    Exit Sub
                End If

            End If

            ' 他の並列先頭が有り、左にある場合、並列先頭が処理の起点
            topParallUnit = Nothing

            ' topParallelTaskNo is -1 when no parallel task encloses the start unit. With such a
            ' task, the smaller of its right edge and the start ancestor's right edge becomes the
            ' detour base, and the task's last area becomes the target of the horizontal check.
            ' Without one, the target is whichever folder end lies farther right.
            If (topParallelTaskNo <> -1) Then
                ' 並列先頭があるの場合
                topParallUnit = m_AllUnitList(topParallelTaskNo)

                ' その処理範囲の右判定
                stOtherTaskRightX = GetUnitRightX(topParallUnit, absUnitParaList)
                If stOtherTaskRightX < unitRightStX Then
                    ' 先頭処理の右端の方が左にある場合、先頭の方が処理起点
                    unitRightStX = stOtherTaskRightX
                End If

                ' フォルダの終了が左側の単位ユニットのどのAreaNoに該当にするか調査
                absEdUnitAreaNo = FolderEndAbsAreaNo(topParallelTaskNo, absUnitParaList, m_AllUnitList)
            Else
                If stFolderEndAreaNo > edFolderEndAreaNo Then
                    ' 起点フォルダのエリア終わりが、終点フォルダの終わり以上の場合
                    absEdUnitAreaNo = stFolderEndAreaNo
                Else
                    absEdUnitAreaNo = edFolderEndAreaNo
                End If
            End If

            ' vertFlg False limits the probe to the start unit's row, running from its area to the
            ' target area.
            calcFlg = CheckConnecterConflict(absStUnitAreaNo, absStUnitLayerNo, absEdUnitAreaNo, absEdUnitLayerNo, absStLocation, absEdLocation,
                                             absUnitParaList, m_AllUnitList, False)
            ' True when the start unit's last column is also the last column of its enclosing
            ' parallel task or, when there is no such task, of the start-side ancestor.
            tfl_IsSameLevelConnect = IsSameConnectArea(startUnit, startFolderUnit_2, absUnitParaList, m_AllUnitList)

            ' These are non-short-circuit And/Or operators, so every operand is evaluated. This
            ' branch keeps one vertical drop to the right of the start side, while the Else branch
            ' builds the longer detour in ReCalcPosition.
            If ((tfl_IsSameLevelConnect = True) And
            ((unitRightStX >= unitRightEdX) Or
             (Not topParallelTaskNo = -1))) Or
             (calcFlg = True) Then

                ' 始点座標を目一杯に使って、座標を決定
                connecterX(0) = unitRightStX + 5
                connecterY(0) = connecterOutY

                ' 並列先頭がある場合、既存処理との座標とは違った処理を行う
                If topParallelTaskNo <> -1 Then
                    baseParallUnit = m_AllUnitList(topParallelTaskNo)

                    ' 起点ユニットがフォルダかを調査、フォルダの場合、フォルダ配下の最終処理が起点ユニット
                    If baseParallUnit.UnitLevel < startFolderUnit_2.UnitLevel Then
                        baseParallUnit = startFolderUnit_2
                    End If

                    ' フォルダの終了が左側の単位ユニットのどのAreaNoに該当にするか調査
                    stFolderEndAreaNo = FolderEndAbsAreaNo(topParallelTaskNo, absUnitParaList, m_AllUnitList)

                    ' stFolderEndAreaNo has just been recomputed from the parallel task, so the
                    ' test below compares the task's span, not the ancestor's, with the end side.
                    If endUnit.SeniorFolderNo = baseParallUnit.SeniorFolderNo Then
                        ' 終点を左側として、同じフォルダ配下にある場合、同じ右位置に
                        connecterX(0) = unitRightStX + 5
                        connecterY(0) = connecterOutY
                    ElseIf (stFolderEndAreaNo >= edFolderEndAreaNo) Then
                        ' 起点の並列先頭を考慮されたエリアエンドNoが終点単位ユニットのAreaNo以上の場合

                        If IsSameConnectArea(topParallUnit, startFolderUnit_2, absUnitParaList, m_AllUnitList) Then
                            ' When the task's last column closes the start-side ancestor's span,
                            ' the ancestor's full right edge replaces the narrower edge of the
                            ' task.
                            unitRightStX = GetUnitRightX(startFolderUnit_2, absUnitParaList)
                        End If

                        ' 元々の座標＋5座標で決定
                        connecterX(0) = unitRightStX + 5
                        connecterY(0) = connecterOutY
                    Else
                        ' 再計算
                        ReCalcPosition(firstStParentNo, firstEdParentNo, connecterX(0), absUnitParaList, m_AllUnitList)

                        ' ReCalcPosition has already filled every bend slot, so the shared tail
                        ' must be skipped.
                        Exit Sub
                    End If
                Else

                    ' Only an expanded folder, parallel or parallel task on the end side can reach
                    ' further right. In that case the drop moves past whichever right edge is
                    ' farther, unless the start ancestor shares the end unit's folder.
                    If ((wkStUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) Or
                        (wkStUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Or
                        (wkStUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK)) And
                      (wkStUnit.ExpandFlag = 1) Then
                        ' 並列先頭以外で、終点フォルダが展開状態の時のみ補正
                        If (unitRightStX >= unitRightEdX) Or (startFolderUnit_2.SeniorFolderNo = endUnit.SeniorFolderNo) Then
                            connecterX(0) = unitRightStX + 5
                        Else
                            connecterX(0) = unitRightEdX + 5
                        End If
                    End If
                End If
            Else
                ' The first detour starts 5 px right of the start-side ancestor; the second starts
                ' 5 px right of the start unit's own right edge.
                If tfl_IsSameLevelConnect = True Then
                    ' 再計算
                    ' Callしないと、始点と重なる場合が存在する
                    ' 始点より終点が左に位置される場合の		考慮する
                    ReCalcPosition(firstStParentNo, firstEdParentNo, unitRightStX + 5, absUnitParaList, m_AllUnitList)
                    Exit Sub
                Else
                    ' 再計算
                    ReCalcPosition(firstStParentNo, firstEdParentNo, connecterOutX + 5, absUnitParaList, m_AllUnitList)
                    Exit Sub
                End If
            End If
        End If

        ' Shared tail: a vertical run from bend 0 to 8 px above the end unit, then a horizontal
        ' run to the entry point; slots 3 and 4 stay -1.
        connecterX(1) = connecterX(0)
        connecterY(1) = connecterInY - 8

        connecterX(2) = connecterInX
        connecterY(2) = connecterY(1)
    End Sub

    ''' <summary>
    ''' Walks up from the unit itself through SeniorFolderNo, at most UnitLevel times, and returns
    ''' the first parallel-task unit number it meets, or -1. A level-0 unit always gets -1 because
    ''' the loop never runs.
    ''' </summary>
    Public Function GetTopParallTask(unit As Unit_Base, ByRef m_AllUnitList As List(Of Unit_Base)) As Integer
        Dim parentNo As Integer
        Dim wkUnit As Unit_Base
        Dim outParentNo As Integer
        Dim i As Integer

        parentNo = unit.UnitNo
        outParentNo = -1

        For i = 0 To unit.UnitLevel - 1 Step 1
            wkUnit = m_AllUnitList(parentNo)

            If wkUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                ' 現在の親階層は並列先頭タイプの場合、その親階層を返す
                outParentNo = parentNo
                Return outParentNo
            End If

            ' 一つ上の親階層へ
            parentNo = wkUnit.SeniorFolderNo
        Next

        GetTopParallTask = outParentNo
    End Function

    ''' <summary>
    ''' Hit test that returns the first unit, in list order, whose 160 x 26 box strictly contains
    ''' the point, or -1. The box uses 26 px even for 40 px branches.
    ''' </summary>
    Public Function GetUnitNoFromPosition(px As Integer, py As Integer, absUnitParaList As List(Of FlowViewerForm.AbsUnitPara),
                                          m_AllUnitList As List(Of Unit_Base)) As Integer
        Dim locX As Integer
        Dim locY As Integer
        Dim i As Integer
        Dim unit As Unit_Base

        For i = 0 To m_AllUnitList.Count - 1 Step 1
            unit = m_AllUnitList(i)

            locX = absUnitParaList(i).absUnitLocX
            locY = absUnitParaList(i).absUnitLocY

            If (locX < px And locY < py And locX + 160 > px And locY + 26 > py) Then
                GetUnitNoFromPosition = i
                Exit Function
            End If

            ' Setting the loop counter to FolderEndNo makes Next continue after the container's
            ' last member, so units hidden inside a collapsed container are never hit.
            If ((unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) Or
                (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Or
                (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK)) And
                (unit.ExpandFlag = 0) Then
                ' フォルダ、並列、並列先頭が収縮状態の時、スキップ
                i = unit.FolderEndNo
            End If
        Next i

        GetUnitNoFromPosition = -1
    End Function

    ''' <summary>
    ''' Builds the five-bend detour. From the exit point it goes vertically to 8 px above the
    ''' start-side ancestor, across to 5 px right of whichever ancestor ends farther right, down to
    ''' 8 px above the end unit, and then to its entry point. stParentNo and edParentNo are the
    ''' ancestor numbers found by GetFirstSameParent.
    ''' </summary>
    Private Sub ReCalcPosition(stParentNo As Integer, edParentNo As Integer, connecterX0 As Integer, absUnitParaList As List(Of FlowViewerForm.AbsUnitPara),
                               m_AllUnitList As List(Of Unit_Base))
        Dim unitRightStX As Integer
        Dim unitRightEdX As Integer
        Dim parentFolderNo As Integer

        connecterX(0) = connecterX0
        connecterY(0) = connecterOutY
        connecterX(1) = connecterX(0)

        ' 一つ目の縦ラインの座標を確定(レベル０は終点をフォルダー)
        If startUnit.UnitLevel = 0 Then
            ' For a level-0 start, the first horizontal run sits 8 px above the folder that
            ' GetSpecifyLvlFolderNo returns for the end unit, using that unit's PositionY instead
            ' of the absolute list.
            parentFolderNo = GetSpecifyLvlFolderNo(m_AllUnitList, endUnit, endUnit.UnitLevel)
            connecterY(1) = m_AllUnitList(parentFolderNo).PositionY - 8
        Else
            connecterY(1) = absUnitParaList(stParentNo).absUnitLocY - 8
        End If

        ' 起点親と終点親の右X座標を調査
        unitRightStX = GetUnitRightX(m_AllUnitList(stParentNo), absUnitParaList)
        unitRightEdX = GetUnitRightX(m_AllUnitList(edParentNo), absUnitParaList)

        If unitRightEdX > unitRightStX Then
            ' 終点の方が右にある場合
            connecterX(2) = unitRightEdX + 5
        Else
            ' 起点の方が右にある場合
            connecterX(2) = unitRightStX + 5
        End If

        connecterY(2) = connecterY(1)
        connecterX(3) = connecterX(2)
        connecterY(3) = connecterInY - 8

        connecterX(4) = connecterInX
        connecterY(4) = connecterY(3)

        ' X(2) always equals X(3), so this fires when both horizontal runs share a Y. The route
        ' then shortens to three bends ending at the entry X, and slots 3 and 4 go back to -1.
        If (connecterX(2) = connecterX(3)) AndAlso (connecterY(2) = connecterY(3)) Then
            connecterX(2) = connecterX(4)
            connecterY(2) = connecterY(4)

            connecterX(3) = -1
            connecterY(3) = -1

            connecterX(4) = -1
            connecterY(4) = -1
        End If
    End Sub

    ''' <summary>
    ''' Returns True only if every probed point is empty, so True means the route is free; the first
    ''' obstacle returns False at once. If no area or layer difference is probed at all, the result
    ''' stays False.
    ''' </summary>
    Private Function CheckConnecterConflict(absStUnitAreaNo As Integer, absStUnitLayerNo As Integer, absEdUnitAreaNo As Integer, absEdUnitLayerNo As Integer,
                                            ByRef absStLocation As Point, ByRef absEdLocation As Point, absUnitParaList As List(Of FlowViewerForm.AbsUnitPara),
                                            m_AllUnitList As List(Of Unit_Base), Optional vertFlg As Boolean = True) As Boolean

        Dim unitArea As Integer
        Dim unitLayer As Integer
        Dim tmpX As Integer
        Dim tmpY As Integer

        Dim unitNo As Integer
        Dim i As Integer
        Dim j As Integer

        unitArea = Math.Abs(absEdUnitAreaNo - absStUnitAreaNo)
        unitLayer = Math.Abs(absEdUnitLayerNo - absStUnitLayerNo)

        CheckConnecterConflict = False

        ' Probes sit 9 px below the start unit's top edge, inside a 26 px box on the same row.
        tmpY = absStLocation.Y + 8 + 1

        ' Probes the centre of each column from next to the start up to and including the end's
        ' column, in 180 px steps. Example: a start at X 200 with the end two areas to the right
        ' probes X 460 and X 640.
        For i = 1 To unitArea Step 1
            If absEdUnitAreaNo < absStUnitAreaNo Then
                tmpX = absStLocation.X - 180 * i + 80
            Else
                tmpX = absStLocation.X + 180 * i + 80
            End If

            unitNo = GetUnitNoFromPosition(tmpX, tmpY, absUnitParaList, m_AllUnitList)

            If unitNo = -1 Then
                CheckConnecterConflict = True
            Else
                CheckConnecterConflict = False

                Exit Function
            End If
        Next i

        If vertFlg = False Then
            Exit Function
        End If

        ' The vertical pass runs down the end unit's column when the start is a branch, whose line
        ' has already moved sideways, and down the start's column otherwise.
        If startUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_BRANCH Then
            tmpX = absEdLocation.X + 80
        Else
            tmpX = absStLocation.X + 80
        End If

        ' Rows are 46 px apart, and meeting the end unit itself counts as free. When any layer
        ' difference exists, this pass's outcome replaces a True left by the horizontal pass.
        For j = 1 To unitLayer Step 1
            If absEdUnitLayerNo < absStUnitLayerNo Then
                tmpY = absStLocation.Y - 46 * j + 8 + 1
            Else
                tmpY = absStLocation.Y + 46 * j + 8 + 1
            End If

            unitNo = GetUnitNoFromPosition(tmpX, tmpY, absUnitParaList, m_AllUnitList)

            If (unitNo = -1) Or (unitNo = endUnit.UnitNo) Then
                CheckConnecterConflict = True
            Else
                CheckConnecterConflict = False

                Exit Function
            End If
        Next j
    End Function

    ''' <summary>
    ''' Returns the last absolute area covered. A folder, parallel or parallel task spans
    ''' UnitAreaEndNo areas starting at its own, so one at area 3 spanning 2 ends at 4; other units
    ''' end at their own area.
    ''' </summary>
    Private Function FolderEndAbsAreaNo(parentFolderNo As Integer, absUnitParaList As List(Of FlowViewerForm.AbsUnitPara),
                                        m_AllUnitList As List(Of Unit_Base)) As Integer
        Dim absFolderEndAreaNo As Integer
        Dim folderUnit As Unit_Base

        absFolderEndAreaNo = absUnitParaList(parentFolderNo).absUnitAreaNo

        folderUnit = m_AllUnitList(parentFolderNo)

        If (folderUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) OrElse (folderUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) OrElse
           (folderUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) Then
            absFolderEndAreaNo = absFolderEndAreaNo + folderUnit.UnitAreaEndNo - 1
        End If

        FolderEndAbsAreaNo = absFolderEndAreaNo
    End Function

    ''' <summary>
    ''' Level-0 units always count as lying at the end. A folder-like unit is measured by its last
    ''' area against stParentUnit; any other unit by its own area against its enclosing parallel
    ''' task, or against stParentUnit when there is none. True when that area is the reference's
    ''' last area: a reference at area 1 spanning 3 with the unit at area 3 gives a distance of 2,
    ''' and 2 + 1 = 3.
    ''' </summary>
    Private Function IsSameConnectArea(ByRef unit As Unit_Base, ByRef stParentUnit As Unit_Base, absUnitParaList As List(Of FlowViewerForm.AbsUnitPara),
                                       m_AllUnitList As List(Of Unit_Base)) As Boolean
        Dim absAreaNo As Integer
        Dim folderStoringUnit As Unit_Base
        Dim areaDistance As Integer
        Dim topParallNo As Integer

        ' レベル０の場合
        If unit.UnitLevel = 0 Then
            Return True
        End If

        ' 処理グループで始点
        topParallNo = GetTopParallTask(unit, m_AllUnitList)

        If topParallNo = -1 Then
            folderStoringUnit = stParentUnit
        Else
            folderStoringUnit = m_AllUnitList(topParallNo)
        End If

        absAreaNo = absUnitParaList(unit.UnitNo).absUnitAreaNo

        If (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) OrElse (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) OrElse
           (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) Then
            absAreaNo = absAreaNo + unit.UnitAreaEndNo - 1

            folderStoringUnit = stParentUnit
        End If

        areaDistance = absAreaNo - absUnitParaList(folderStoringUnit.UnitNo).absUnitAreaNo

        If areaDistance + 1 = folderStoringUnit.UnitAreaEndNo Then
            ' 配下を除いた直属のユニットがフォルダかを調査
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Branch boxes are 40 px tall and all others 26 px; the value places the exit point's Y.
    ''' </summary>
    Private Function GetUnitHeigth(ByRef unit As Unit_Base) As Integer
        If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_BRANCH Then
            GetUnitHeigth = 40
        Else
            GetUnitHeigth = 26
        End If
    End Function

    ''' <summary>
    ''' Containers span UnitAreaEndNo columns of 160 px with 20 px gaps between them, so 3 columns
    ''' starting at X 100 end at 100 + 480 + 40 = 620. Other units end 160 px right of their left
    ''' edge.
    ''' </summary>
    Private Function GetUnitRightX(ByRef unit As Unit_Base, absUnitParaList As List(Of FlowViewerForm.AbsUnitPara)) As Integer
        Dim absLocX As Integer
        Dim absUnitRightX As Integer

        absLocX = absUnitParaList(unit.UnitNo).absUnitLocX
        absUnitRightX = 0

        If (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) OrElse (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) OrElse
           (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) Then
            absUnitRightX = absLocX + unit.UnitAreaEndNo * 160 + 20 * (unit.UnitAreaEndNo - 1)
        Else
            absUnitRightX = absLocX + 160
        End If

        GetUnitRightX = absUnitRightX
    End Function

    ''' <summary>
    ''' Tries each start ancestor, nearest first, against every end ancestor, nearest first, and
    ''' returns the first pair with the same SeniorFolderNo. A level-0 unit stops climbing and is
    ''' tried again; if nothing matches, the ByRef arguments keep their incoming values.
    ''' </summary>
    Private Sub GetFirstSameParent(ByRef stParentNo As Integer, ByRef edParentNo As Integer, ByRef m_AllUnitList As List(Of Unit_Base))
        Dim unitSt As Unit_Base
        Dim unitEd As Unit_Base
        Dim i As Integer
        Dim j As Integer

        unitSt = startUnit

        ' 共通では最堂家系の2つのユニットNo
        For i = 0 To startUnit.UnitLevel Step 1
            unitEd = endUnit

            For j = 0 To endUnit.UnitLevel Step 1
                If unitEd.SeniorFolderNo = unitSt.SeniorFolderNo Then
                    stParentNo = unitSt.UnitNo
                    edParentNo = unitEd.UnitNo

                    Exit Sub
                End If

                ' 親単位ユニット
                If unitEd.UnitLevel <> 0 Then _
                    unitEd = m_AllUnitList(unitEd.SeniorFolderNo)
            Next j

            ' 親単位ユニット
            If unitSt.UnitLevel <> 0 Then _
                unitSt = m_AllUnitList(unitSt.SeniorFolderNo)
        Next i
    End Sub

    Private Sub SetLineStyle(startUnitNo As Integer, endUnitNo As Integer)
        If startUnitNo > endUnitNo Then
            lineStyle = 1
        Else
            lineStyle = 2
        End If
    End Sub
End Class
