' Handles how folder and parallelize blocks are laid out, expanded and collapsed in the flow view.
' Builder methods nest units into each block's unit list and record the block's end index in
' FolderEndNo. Layout methods assign grid cells (UnitAreaNo column, UnitLayerNo row) and convert
' them to pixels at 180 px per column and 46 px per row. ExpandControl must run before
' RefreshControl, because RefreshControl applies and clears the ExpandArea/ExpandLayer offsets
' that ExpandControl accumulates. RefreshControl fills absUnitParaList, which InitialConnecter
' hands to every Connecter it creates. Expand state is written back through
' FZ_FormBase.SetUnitData, and BaseUnit_Click redraws through UpdateFlow.
Imports System.Runtime.InteropServices
Imports System.Runtime.Versioning
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Public Class FlowViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm


    ' 画面表示領域サイズに関する変数

#Region "フォルダ操作関連"
    ''' <summary>
    ''' Hit-tests a point in panel coordinates against every unit, shifting each unit by the scroll
    ''' offsets posMoveX/posMoveY. It returns 1 or 2 for the first box containing the point and 0
    ''' when nothing matches. Units are checked in list order, and box 1 is checked before box 2 for
    ''' each unit. All comparisons are strict, so a point lying exactly on a box edge misses.
    ''' </summary>
    Private Function ISNotExpand(ByVal px As Integer, ByVal py As Integer) As Integer
        Dim idx As Integer
        Dim unit As Unit_Base

        ' Units with an empty UnitIdent and folder or parallelize end markers never match.
        For idx = 0 To m_AllUnitList.Count - 1
            unit = m_AllUnitList(idx)
            If unit.UnitIdent = "" Then
                Continue For
            End If
            If ((unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED) Or (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED)) Then
                Continue For
            End If
            ' Box 1 spans X+120 to X+135 and Y+8 to Y+26. For a unit at (100, 50) with no scroll
            ' offset, a point matches when x is in (220, 235) and y is in (58, 76).
            If (unit.PositionX + 160 - 40 + posMoveX < px) And
               (unit.PositionY + 13.0 - 5.0 + posMoveY < py) And
               (unit.PositionX + 160 - 25 + posMoveX > px) And
               (unit.PositionY + 26 + posMoveY > py) Then
                Return 1
            End If
            ' Box 2 is the 24×24 square at the unit's top-left corner. For the same unit at (100,
            ' 50), it covers x in (100, 124) and y in (50, 74).
            If (unit.PositionX + posMoveX < px) And
               (unit.PositionY + posMoveY < py) And
               (unit.PositionX + 24 + posMoveX > px) And
               (unit.PositionY + 24 + posMoveY > py) Then
                Return 2
            End If
        Next

        Return 0

    End Function

    ''' <summary>
    ''' Computes how far each top-level unit must shift to make room for expanded top-level blocks.
    ''' In all-view mode it first deselects every unit and marks each folder, parallelize or task
    ''' unit as expanded when IsExpandEnable allows; this step only ever sets ExpandFlag, never
    ''' clears it. The shifts are added into ExpandArea/ExpandLayer with +=, and RefreshControl
    ''' later consumes and clears them.
    ''' </summary>
    Private Sub ExpandControl(ByRef UnitList As List(Of Unit_Base), _
                              ByVal isAllViewMode As Boolean)
        Dim i As Integer
        Dim unit As Unit_Base

        If isAllViewMode = True Then
            For Each unit In m_AllUnitList
                unit.Selected = False
                If ((unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) Or _
                    (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Or _
                    (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK)) Then
                    If IsExpandEnable(unit.UnitNo) = True Then
                        unit.ExpandFlag = 1
                    End If
                End If
            Next
        End If

        ' Both arrays are indexed by column number or row number. VB upper bounds make their
        ' length UnitList.Count + 1, so every grid index below Count fits.
        Dim expandArea() As Integer = _
            New Integer(UnitList.Count) {}
        Dim expandLayer() As Integer = _
            New Integer(UnitList.Count) {}

        ' The loop bound comes from GetUnitCount(), not UnitList.Count. Setting i to FolderEndNo
        ' makes Next continue at the unit after the block's end marker, so a block's contents are
        ' never visited here.
        For i = 0 To FZ_FormBase.FZ_FormBase.GetUnitCount() - 1
            unit = UnitList(i)
            If (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) Or _
               (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Then
                i = unit.FolderEndNo
                If (unit.ExpandFlag = 1) And _
                   (unit.UnitLevel = 0) Then
                    ExpandUnitList(UnitList, unit)
                    If unit.UnitAreaEndNo > 1 Then
                        Dim idx As Integer = unit.UnitAreaNo
                        ' Keeps the widest extra span seen per column. Example: a folder in column
                        ' 1 with UnitAreaEndNo 3 records expandArea(1) = 2, and a second folder in
                        ' that column with UnitAreaEndNo 2 leaves it at 2.
                        If (expandArea(idx) < unit.UnitAreaEndNo - 1) Then
                            expandArea(idx) = unit.UnitAreaEndNo - 1
                        End If
                    End If
                    If unit.UnitLayerEndNo > 1 Then
                        Dim idx As Integer = unit.UnitLayerNo
                        If (expandLayer(idx) < unit.UnitLayerEndNo - 1) Then
                            expandLayer(idx) = unit.UnitLayerEndNo - 1
                        End If
                    End If
                End If
            End If
        Next

        Dim unitNo As Integer
        Dim idx1 As Integer
        Dim idx2 As Integer
        ' Each top-level unit shifts by the total extra span of all columns to its left and all
        ' rows above it. Example: with expandArea = {0, 2, 0}, a unit in column 3 gains ExpandArea
        ' 0 + 2 + 0 = 2.
        For unitNo = 0 To UnitList.Count - 1
            unit = UnitList(unitNo)
            If (unit.UnitLevel <= 0) Then
                For idx1 = unit.UnitAreaNo - 1 To 0 Step -1
                    unit.ExpandArea += expandArea(idx1)
                Next
                For idx2 = unit.UnitLayerNo - 1 To 0 Step -1
                    unit.ExpandLayer += expandLayer(idx2)
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Converts grid cells to pixel positions and appends one AbsUnitPara per unit to
    ''' absUnitParaList, in UnitList order. Connecter later reads these entries by unit number.
    ''' checkFlag = False marks units inside a collapsed block. Those units keep their PositionX/Y
    ''' unchanged; only their absolute column and row are summed up through the SeniorFolderNo
    ''' chain.
    ''' </summary>
    Private Sub RefreshControl(ByRef UnitList As List(Of Unit_Base))
        ' 状態無しの場合は処理を中断する
        If UnitList.Count <= 0 Then
            Return
        End If

        Dim baseAreaPara As AbsUnitPara
        Dim checkFlag As Boolean
        Dim unit As Unit_Base
        Dim parentUnit As Unit_Base
        ' -99 keeps unitNo = idx + 1 from matching until a collapsed block sets idx.
        Dim idx As Integer = -99
        Dim unitNo As Integer

        parentUnit = Nothing
        checkFlag = True

        For unitNo = 0 To UnitList.Count - 1
            baseAreaPara = New AbsUnitPara()
            unit = UnitList(unitNo)

            ' The hidden range ends after FolderEndNo, so the block's end marker is still treated
            ' as hidden and the unit after it is laid out again.
            If unitNo = idx + 1 Then
                checkFlag = True
            End If

            If checkFlag = False Then
                baseAreaPara.absUnitLocX = unit.PositionX
                baseAreaPara.absUnitLocY = unit.PositionY
                baseAreaPara.absUnitAreaNo = unit.UnitAreaNo
                baseAreaPara.absUnitLayerNo = unit.UnitLayerNo

                ' The walk ends only when it reaches a unit with UnitLevel 0, so every senior
                ' folder chain must lead to a top-level unit.
                Do While unit.UnitLevel > 0
                    unit = UnitList(unit.SeniorFolderNo)
                    baseAreaPara.absUnitAreaNo += unit.UnitAreaNo
                    baseAreaPara.absUnitLayerNo += unit.UnitLayerNo
                Loop

                absUnitParaList.Add(baseAreaPara)
            Else
                unit.UpdateUnitString()

                If (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) Or _
                    (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Or _
                    (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) Then
                    ' A collapsed block stays visible itself but hides everything up to its
                    ' FolderEndNo. A collapsed block nested in that range cannot move idx, because
                    ' the hidden branch never reaches this code.
                    If unit.ExpandFlag = 0 Then
                        idx = unit.FolderEndNo
                        checkFlag = False
                    End If
                End If

                ' Applies the shift computed by ExpandControl exactly once; ClearExpandData keeps
                ' a later pass from adding it again.
                unit.UnitAreaNo += unit.ExpandArea
                unit.UnitLayerNo += unit.ExpandLayer
                unit.ClearExpandData()

                baseAreaPara.absUnitAreaNo = unit.UnitAreaNo
                baseAreaPara.absUnitLayerNo = unit.UnitLayerNo

                parentUnit = unit
                ' The absolute column and row are the unit's own cell plus the cells of every
                ' enclosing folder.
                Do While parentUnit.UnitLevel > 0
                    parentUnit = UnitList(parentUnit.SeniorFolderNo)
                    baseAreaPara.absUnitAreaNo += parentUnit.UnitAreaNo
                    baseAreaPara.absUnitLayerNo += parentUnit.UnitLayerNo
                Loop

                ' Nested units are pulled 10 px left per nesting level.
                If unit.UnitLevel = 0 Then
                    unit.PositionX = 0
                Else
                    unit.PositionX = -(10 * unit.UnitLevel)
                End If

                ' Example: a level-1 unit at absolute column 3 and absolute row 6 gets X = -10 +
                ' 3*180 + 20 = 550 and Y = 6*46 + 20 = 296. A branch unit sits 8 px higher, at Y =
                ' 288.
                If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_BRANCH Then
                    unit.PositionX += (baseAreaPara.absUnitAreaNo * 180 + 2 * 10)
                    unit.PositionY = (baseAreaPara.absUnitLayerNo * 46 - 8 + 20)
                Else
                    unit.PositionX += (baseAreaPara.absUnitAreaNo * 180 + 2 * 10)
                    unit.PositionY = (baseAreaPara.absUnitLayerNo * 46 + 2 * 10)
                End If

                baseAreaPara.absUnitLocX = unit.PositionX
                baseAreaPara.absUnitLocY = unit.PositionY

                absUnitParaList.Add(baseAreaPara)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Creates one Connecter for each live successor link of each enabled unit. Folder end markers,
    ''' task units, parallelize end markers and END units never start a connector. Outside all-view
    ''' mode, both ends pass through GetRealConnectUnit. A connector is created only when the two
    ''' ends then have different UnitNo values.
    ''' </summary>
    Private Sub InitialConnecter(ByRef UnitList As List(Of Unit_Base), _
                                 ByVal isAllViewMode As Boolean)
        Dim unitNo As Integer
        Dim branchNo As Integer
        Dim unit As Unit_Base
        Dim tmpUnit As Unit_Base

        For unitNo = 0 To UnitList.Count - 1
            unit = UnitList(unitNo)

            If (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED) Or _
               (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) Or _
                (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED) Or _
                (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END) Or _
                (unit.UnitEnable = False) Then
                Continue For
            End If
            For branchNo = 0 To unit.BranchCount - 1
                If unit.NextUnitNo(branchNo) <> -1 Then
                    ' A folder or parallelize start connects to the unit after its end marker
                    ' instead of to its own next link. That unit must exist, and the connector is
                    ' dropped when it is a task unit.
                    If (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) Or _
                        (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Then
                        tmpUnit = UnitList(unit.FolderEndNo + 1)
                        If tmpUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                            Continue For
                        End If
                    Else
                        tmpUnit = UnitList(unit.NextUnitNo(branchNo))
                    End If
                    ' The link is skipped when its target is disabled, or is a parallelize end
                    ' marker reached from a non-branch unit. A source whose item ident is
                    ' "LoopExit" is connected even in those cases.
                    If (((tmpUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED) And _
                         (unit.UnitType <> Unit_Base.UNIT_TYPE.TYPE_BRANCH)) Or
                        (tmpUnit.UnitEnable = False)) AndAlso
                        (FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo) <> "LoopExit") Then
                        Continue For
                    End If

                    Dim srcUnit As Unit_Base = unit
                    Dim dstUnit As Unit_Base = tmpUnit

                    If isAllViewMode = False Then
                        GetRealConnectUnit(UnitList, srcUnit)
                        GetRealConnectUnit(UnitList, dstUnit)
                    End If
                    If srcUnit.UnitNo <> dstUnit.UnitNo Then
                        connecterList.Add(New Connecter(absUnitParaList, m_AllUnitList, srcUnit, dstUnit))
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Sizes the drawing area from the largest column and row in use, then shows or hides the
    ''' scroll bars. The loop runs from 0 to GetUnitCount() inclusive, so UnitList must hold at
    ''' least GetUnitCount() + 1 entries.
    ''' </summary>
    Private Sub SetPanelSize(ByVal UnitList As List(Of Unit_Base), _
                             ByVal isAllViewMode As Boolean)

        Dim areaCount As Integer = 0
        Dim layerCount As Integer = 0

        Dim unitNo As Integer
        Dim unit As Unit_Base

        For unitNo = 0 To FZ_FormBase.FZ_FormBase.GetUnitCount()
            unit = UnitList(unitNo)
            If (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) Or _
                (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Or _
                (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) Then
                ' An expanded block counts its far column and far row (start cell + span - 1) and
                ' skips its contents by jumping to FolderEndNo. A collapsed block counts only its
                ' own cell, like an ordinary unit.
                If unit.ExpandFlag = 1 Then
                    unitNo = unit.FolderEndNo
                    If areaCount < unit.UnitAreaNo + unit.UnitAreaEndNo - 1 Then
                        areaCount = unit.UnitAreaNo + unit.UnitAreaEndNo - 1
                    End If
                    If layerCount < unit.UnitLayerNo + unit.UnitLayerEndNo - 1 Then
                        layerCount = unit.UnitLayerNo + unit.UnitLayerEndNo - 1
                    End If
                    Continue For
                End If
            End If

            If areaCount < unit.UnitAreaNo Then
                areaCount = unit.UnitAreaNo
            End If
            If layerCount < unit.UnitLayerNo Then
                layerCount = unit.UnitLayerNo
            End If
        Next
        ' Example: a largest column of 3 and a largest row of 10 give 4*180 + 20 = 740 by 11*46 +
        ' 20 = 526 pixels.
        presentSize.Width = (areaCount + 1) * 180 + 20
        presentSize.Height = (layerCount + 1) * 46 + 20

        ' Scroll bars are left untouched in all-view mode. The maximum is 200 per whole multiple
        ' of the visible split, e.g. 740 \ 300 = 2 gives 400.
        If isAllViewMode = False Then
            If presentSize.Width > Split_Width Then
                scrollBarH.Visible = True
                scrollBarH.Maximum = (presentSize.Width \ Split_Width) * 200
            Else
                scrollBarH.Visible = False
                ' The offset is reset whenever a scroll bar is hidden, because the offset also
                ' shifts drawing and hit-testing (see ISNotExpand).
                posMoveX = 0
            End If
            If presentSize.Height > Split_Height Then
                scrollBarV.Visible = True
                scrollBarV.Maximum = (presentSize.Height \ Split_Height) * 200
            Else
                scrollBarV.Visible = False
                posMoveY = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Places the unit at searchNo into folderNo's unit list, or hands a nested block to its
    ''' builder, then advances searchNo past it. The checks run in order, so a unit that is a block
    ''' start always takes the folder path, even if IsBlockUnit is also true. The block builders
    ''' leave searchNo on the block's end marker, so the final += 1 lands just past the whole block.
    ''' </summary>
    Public Function SetFolderList(ByRef UnitList As List(Of Unit_Base), _
                                 ByVal folderNo As Integer, _
                                 ByRef searchNo As Integer) _
                                 As Boolean
        Dim retSts As Boolean
        Dim unit As Unit_Base = UnitList(searchNo)
        Dim folder As Unit_Base = UnitList(folderNo)

        If IsBlockStart(searchNo) = True Then
            SetFolderUnitList(UnitList, folderNo, searchNo)
        ElseIf (IsBlockUnit(searchNo)) And
            (FZ_FormBase.FZ_FormBase.GetUnitItemIdent(searchNo) <> "If") Then
            SetParallelizeUnitList(UnitList, folderNo, searchNo)
        ElseIf FZ_FormBase.FZ_FormBase.GetUnitItemIdent(searchNo) = "If" Then
            SetIfUnitList(UnitList, folderNo, searchNo)
        Else
            folder.AddUnitList(UnitList(searchNo))
        End If

        searchNo += 1

        Return retSts
    End Function

    ''' <summary>
    ''' Builds a folder-style block whose start is at startNo, adding each member to the start unit
    ''' through SetFolderList until a "FolderEnd" ident or IsBlockEnd index is reached. The loop has
    ''' no other exit, so an end marker must follow. On return, startNo points at the end marker;
    ''' the caller's own increment steps past it.
    ''' </summary>
    Public Function SetFolderUnitList(ByRef UnitList As List(Of Unit_Base), _
                                      ByVal folderNo As Integer, _
                                      ByRef startNo As Integer) _
                                      As Boolean
        Dim retSts As Boolean
        Dim unit As Unit_Base = UnitList(startNo)
        Dim folder As Unit_Base = UnitList(folderNo)
        Dim blockUnit As Unit_Base

        Dim folderStartNo As Integer = startNo
        Dim folderEndNo As Integer = startNo + 1

        Do Until (FZ_FormBase.FZ_FormBase.GetUnitItemIdent(folderEndNo) = "FolderEnd") Or _
            (IsBlockEnd(folderEndNo) = True)
            SetFolderList(UnitList, folderStartNo, folderEndNo)
        Loop

        ' unit and blockUnit are the same start unit. The end marker joins the start unit's list,
        ' and the start unit joins the parent folder's list, after all of its members.
        unit.AddUnitList(UnitList(folderEndNo))
        blockUnit = UnitList(folderStartNo)
        blockUnit.FolderEndNo = folderEndNo
        folder.AddUnitList(UnitList(folderStartNo))
        startNo = folderEndNo

        Return retSts
    End Function

    ''' <summary>
    ''' Consumes one task of the parallelize block at parallelizeNo, or just skips a unit that is
    ''' not a task one level below the block. A task collects members through SetTaskList until the
    ''' next task or the block's end. searchNo is left on that stop unit, so the stop unit is not
    ''' consumed.
    ''' </summary>
    Public Function SetParallelizeList(ByRef UnitList As List(Of Unit_Base), _
                                       ByVal parallelizeNo As Integer, _
                                       ByRef searchNo As Integer) _
                                       As Boolean
        Dim retSts As Boolean
        Dim unit As Unit_Base = UnitList(searchNo)
        Dim parallelizeUnit As Unit_Base = UnitList(parallelizeNo)

        Dim endNo As Integer
        Dim taskFlag As Boolean = False

        If (IsBlockTask(searchNo)) And _
            (unit.UnitLevel = parallelizeUnit.UnitLevel + 1) Then
            Dim startNo As Integer = searchNo
            endNo = searchNo + 1
            Do Until (IsBlockTask(endNo) Or _
                        IsBlockUnitEnd(endNo))
                SetTaskList(UnitList, startNo, endNo)
                taskFlag = True
            Loop
            Dim taskUnit As Unit_Base = UnitList(startNo)
            ' Example: a task at 5 with members 6 and 7, followed by a task at 8, gets FolderEndNo
            ' 7, and searchNo becomes 8. A task with no members ends at itself.
            If taskFlag = True Then
                taskUnit.FolderEndNo = endNo - 1
            Else
                taskUnit.FolderEndNo = searchNo
            End If
            parallelizeUnit.AddUnitList(UnitList(startNo))
            searchNo = endNo
        Else
            searchNo += 1
        End If

        Return retSts
    End Function

    ''' <summary>
    ''' Builds the parallelize block starting at searchNo by repeatedly calling SetParallelizeList
    ''' from the next index until IsBlockUnitEnd is reached. The end marker is then attached to the
    ''' block, the block is attached to the parent, and searchNo is left on the end marker.
    ''' </summary>
    Public Function SetParallelizeUnitList(ByRef UnitList As List(Of Unit_Base), _
                                           ByVal parallelizeNo As Integer, _
                                           ByRef searchNo As Integer) _
                                           As Boolean
        Dim retSts As Boolean
        Dim unit As Unit_Base = UnitList(searchNo)
        Dim parallelizeUnit As Unit_Base = UnitList(parallelizeNo)
        Dim blockUnit As Unit_Base
        Dim blockUnitNo As Integer = searchNo
        Dim taskUnitEndNo As Integer = searchNo + 1

        Do Until (IsBlockUnitEnd(taskUnitEndNo) = True)
            SetParallelizeList(UnitList, blockUnitNo, taskUnitEndNo)
        Loop

        unit.AddUnitList(UnitList(taskUnitEndNo))
        blockUnit = UnitList(blockUnitNo)
        blockUnit.FolderEndNo = taskUnitEndNo
        parallelizeUnit.AddUnitList(UnitList(searchNo))
        searchNo = taskUnitEndNo

        Return retSts
    End Function

    ''' <summary>
    ''' Adds the unit at searchNo to the task at taskNo, then advances searchNo by one. A non-If
    ''' block one level below the task is built inline, the same way SetParallelizeUnitList builds
    ''' one. A folder ident or block start goes to SetFolderUnitList, "If" goes to SetIfUnitList,
    ''' and anything else becomes a plain member.
    ''' </summary>
    Public Function SetTaskList(ByRef UnitList As List(Of Unit_Base), _
                                ByVal taskNo As Integer, _
                                ByRef searchNo As Integer) _
                                As Boolean
        Dim retSts As Boolean
        Dim endNo As Integer
        Dim unit As Unit_Base = UnitList(searchNo)
        Dim task As Unit_Base = UnitList(taskNo)

        If IsBlockUnit(searchNo) And _
            (FZ_FormBase.FZ_FormBase.GetUnitItemIdent(searchNo) <> "If") And _
            (unit.UnitLevel = task.UnitLevel + 1) Then
            Dim startNo As Integer = searchNo
            endNo = searchNo + 1
            Do Until (IsBlockUnitEnd(endNo) = True)
                SetParallelizeList(UnitList, startNo, endNo)
            Loop
            unit.AddUnitList(UnitList(endNo))
            Dim blockUnit As Unit_Base = UnitList(startNo)
            blockUnit.FolderEndNo = endNo
            task.AddUnitList(UnitList(startNo))
            searchNo = endNo
        ElseIf (FZ_FormBase.FZ_FormBase.GetUnitItemIdent(searchNo) = folderIdent) Or _
            (IsBlockStart(searchNo) = True) Then
            SetFolderUnitList(UnitList, taskNo, searchNo)
        ElseIf FZ_FormBase.FZ_FormBase.GetUnitItemIdent(searchNo) = "If" Then
            SetIfUnitList(UnitList, taskNo, searchNo)
        Else
            task.AddUnitList(UnitList(searchNo))
        End If

        searchNo += 1

        Return retSts
    End Function

    ''' <summary>
    ''' Depth-first, enables every disabled unit reachable through NextUnitNo links. The walk
    ''' recurses only into units that were still disabled, so it also terminates on cycles.
    ''' </summary>
    Private Sub SetNextEnableUnit(ByRef UnitList As List(Of Unit_Base), _
                                  ByRef startUnit As Unit_Base)
        Dim branchIdx As Integer

        For branchIdx = 0 To startUnit.NextUnitNo.Count - 1
            If (startUnit.NextUnitNo(branchIdx) <> -1) Then
                If (UnitList(startUnit.NextUnitNo(branchIdx)).UnitEnable = False) Then
                    UnitList(startUnit.NextUnitNo(branchIdx)).UnitEnable = True
                    SetNextEnableUnit(UnitList, UnitList(startUnit.NextUnitNo(branchIdx)))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Re-places already-placed units (UnitAreaNo &gt; 0) from UnitIndex onward into the column
    ''' UnitCol and row UnitRow, recording each row as occupied in UnitDrawCheckMap. UnitCol is
    ''' ByRef, so column advances reach the caller; row changes stay local. A unit with no branches
    ''' ends the walk.
    ''' </summary>
    Private Sub SetUnitColOffset(ByRef UnitList As List(Of Unit_Base), _
                                 ByRef UnitDrawCheckMap As List(Of DrawCheckMap), _
                                 ByVal UnitIndex As Integer, _
                                 ByVal PrevUnitIndex As Integer, _
                                 ByRef UnitCol As Integer, _
                                 ByVal UnitRow As Integer, _
                                 ByVal isFolder As Boolean)
        Dim unitNo As Integer
        Dim unit As Unit_Base
        Dim tmpUnit As Unit_Base

        For unitNo = UnitIndex To UnitList.Count - 1
            unit = UnitList(unitNo)
            If unit.UnitAreaNo > 0 Then
                ' A parallelize end marker always goes to column 1. When the list has at least two
                ' entries, its row is one below the row of the list's first unit.
                If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
                    unit.UnitAreaNo = 1
                    unit.UnitLayerNo = UnitRow
                    If UnitList.Count >= 2 Then
                        tmpUnit = UnitList(0)
                        unit.UnitLayerNo = tmpUnit.UnitLayerNo + 1
                    End If
                Else
                    unit.UnitAreaNo = UnitCol
                    unit.UnitLayerNo = UnitRow
                End If
                UnitDrawCheckMap(unit.UnitAreaNo).AddRowNo(unit.UnitLayerNo)
                If unit.BranchCount = 1 Then
                    If unit.UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
                        Dim nextNo As Integer
                        For nextNo = 0 To unit.NextUnitNo.Count - 1
                            tmpUnit = UnitList(nextNo)
                            If tmpUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                                UnitCol += 1
                            Else
                                UnitRow += 1
                            End If
                        Next
                    End If
                ElseIf unit.BranchCount = 0 Then
                    Exit For
                Else
                    ' Among multi-branch units, only a parallelize start moves the row down.
                    If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE Then
                        UnitRow += 1
                    End If
                End If
            End If
        Next unitNo
    End Sub

    ''' <summary>
    ''' Assigns cells to unplaced units (UnitAreaNo -1) from UnitIndex onward and records each in
    ''' UnitDrawCheckMap. -99 counts as unplaced only when isFolder is set; otherwise such units are
    ''' skipped without stopping. Any other value means already placed and ends the walk. With
    ''' paintFlag set, units simply stack down one column.
    ''' </summary>
    Private Sub SetUnitTree(ByRef UnitList As List(Of Unit_Base), _
                            ByRef UnitDrawCheckMap As List(Of DrawCheckMap), _
                            ByVal UnitIndex As Integer, _
                            ByVal PrevUnitIndex As Integer, _
                            ByRef UnitCol As Integer, _
                            ByVal UnitRow As Integer, _
                            ByVal isFolder As Boolean, _
                            ByVal paintFlag As Boolean)
        Dim orgUnitRow As Integer
        Dim maxUnitRow As Integer

        Dim unitNo As Integer
        Dim unit As Unit_Base
        Dim nextUnitNo As Integer
        Dim tmpUnit As Unit_Base

        orgUnitRow = UnitRow
        maxUnitRow = UnitRow
        For unitNo = UnitIndex To UnitList.Count - 1
            unit = UnitList(unitNo)
            ' maxUnitRow is updated before the current unit is placed, so a parallelize end marker
            ' lands one row below the deepest row reached earlier in this walk.
            If maxUnitRow < UnitRow Then
                maxUnitRow = UnitRow
            End If
            If (unit.UnitAreaNo = -99) And _
                (isFolder = True) Then
                unit.UnitAreaNo = -1
            End If
            If unit.UnitAreaNo = -1 Then
                If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
                    unit.UnitAreaNo = 1
                    If UnitList.Count >= 2 Then
                        tmpUnit = UnitList(0)
                        unit.UnitLayerNo = maxUnitRow + 1
                    End If
                Else
                    unit.UnitAreaNo = UnitCol
                    unit.UnitLayerNo = UnitRow
                End If
                UnitDrawCheckMap(unit.UnitAreaNo).AddRowNo(unit.UnitLayerNo)
                If paintFlag = True Then
                    UnitRow += 1
                Else
                    nextUnitNo = unitNo + 1
                    ' The walk stops after an END unit, or when the next index passes
                    ' GetUnitCount().
                    If (nextUnitNo > FZ_FormBase.FZ_FormBase.GetUnitCount()) Or _
                        (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END) Then
                        Exit For
                    End If
                    If nextUnitNo <= UnitList.Count - 1 Then
                        ' A following task unit opens the next column. An "IfElse" unit is moved
                        ' back to the first list unit's row, and the row counter resets to that
                        ' row, e.g. to 3 if the first unit sits in row 3.
                        If UnitList(nextUnitNo).UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                            UnitCol += 1
                            If unit.UnitIdent = "IfElse" Then
                                unit.UnitLayerNo = UnitList(0).UnitLayerNo
                                UnitRow = UnitList(0).UnitLayerNo
                            End If
                        ElseIf (unit.UnitIdent = "IfElse") Then
                            unit.UnitLayerNo = UnitList(0).UnitLayerNo
                            UnitRow = UnitList(0).UnitLayerNo
                        Else
                            UnitRow += 1
                        End If
                    End If
                End If
            ElseIf unit.UnitAreaNo <> -99 Then
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reports whether the chain starting at UnitIndex fits at (UnitCol, UnitRow) without hitting
    ''' rows already recorded in UnitDrawCheckMap. The column and row are ByVal, so the caller's
    ''' values never change. A column or row at or beyond UnitList.Count fails immediately.
    ''' </summary>
    Public Function CheckUnitTree(ByRef UnitList As List(Of Unit_Base), _
                                  ByRef UnitDrawCheckMap As List(Of DrawCheckMap), _
                                  ByVal UnitIndex As Integer, _
                                  ByVal UnitCol As Integer, _
                                  ByVal UnitRow As Integer) _
                                  As Boolean
        If (UnitCol >= UnitList.Count) Or _
            (UnitRow >= UnitList.Count) Then
            Return False
        End If

        Dim unitNo As Integer
        Dim unit As Unit_Base
        Dim nextUnitNo As Integer
        Dim checkNo As Integer
        Dim ditIdx As Integer

        For unitNo = UnitIndex To UnitList.Count - 1
            unit = UnitList(unitNo)
            If unit.UnitAreaNo = -1 Then
                If UnitDrawCheckMap(UnitCol).FindUnitRowNo(UnitRow) = True Then
                    Return False
                End If
                If unit.BranchCount = 1 Then
                    UnitRow += 1
                ElseIf unit.BranchCount = 0 Then
                    Exit For
                Else
                    ' Each forward successor is checked recursively, one row lower, in the column
                    ' offset by its branch index. Successors at or before UnitIndex, or outside
                    ' the list, are ignored. Any failure fails the whole check.
                    For ditIdx = 0 To unit.BranchCount - 1
                        nextUnitNo = unit.NextUnitNo(ditIdx)
                        If (nextUnitNo > UnitIndex) And _
                            (nextUnitNo < UnitList.Count) Then
                            If CheckUnitTree(UnitList, _
                                            UnitDrawCheckMap, _
                                            nextUnitNo, UnitCol + ditIdx, UnitRow + 1) = False Then
                                Return False
                            End If
                        End If
                    Next
                    Exit For
                End If
            Else
                ' On reaching an already-placed unit, the rows between the current row and that
                ' unit's row must be free. Example: current row 4 and placed row 7 check rows 4, 5
                ' and 6.
                If unit.UnitLayerNo > UnitRow Then
                    For checkNo = UnitRow To unit.UnitLayerNo - 1
                        If UnitDrawCheckMap(UnitCol).FindUnitRowNo(checkNo) = True Then
                            Return False
                        End If
                    Next
                End If

                Exit For
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Only ever expands, never collapses; units of other types are ignored. The new state is
    ''' stored through SetUnitData: with folderIdent "FolderStart" it is written under index 1,
    ''' otherwise under "expand".
    ''' </summary>
    Private Sub ExpandSelectedUnit(ByVal unit As Unit_Base)
        Dim retFlag As Boolean = True
        If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER Then
            If unit.ExpandFlag = 0 Then
                retFlag = False
                unit.ExpandFlag = 1
                If folderIdent = "Folder" Then
                    FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, "expand", 1)
                ElseIf folderIdent = "FolderStart" Then
                    FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, 1, 1)
                Else
                    FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, "expand", 1)
                End If
            End If
        ElseIf (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Or _
                (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) Then
            If unit.ExpandFlag = 0 Then
                retFlag = False
                unit.ExpandFlag = 1
                FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, "expand", 1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Recurses up the SeniorFolderNo chain before acting, so the outermost folder is expanded
    ''' first and the unit itself last. A negative unitNo does nothing.
    ''' </summary>
    Private Sub ExpandAllParent(ByVal unitNo As Integer)
        Dim selectUnit As Unit_Base
        If unitNo >= 0 Then
            selectUnit = m_AllUnitList(unitNo)
            If selectUnit.UnitLevel >= 1 Then
                ExpandAllParent(selectUnit.SeniorFolderNo)
            End If
            ExpandSelectedUnit(selectUnit)
        End If

    End Sub

    ''' <summary>
    ''' Toggles the expand state of a clicked folder, parallelize or task unit and stores it the
    ''' same way ExpandSelectedUnit does. Any other unit type returns without redrawing. If
    ''' UpdateFlow(False) returns False the form closes; otherwise the clicked unit is selected
    ''' again by number.
    ''' </summary>
    Private Sub BaseUnit_Click(ByVal unit As Unit_Base)
        If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER Then
            If unit.ExpandFlag = 0 Then
                unit.ExpandFlag = 1

                If folderIdent = "Folder" Then
                    FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, "expand", 1)
                ElseIf folderIdent = "FolderStart" Then
                    FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, 1, 1)
                Else
                    FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, "expand", 1)
                End If
            Else
                unit.ExpandFlag = 0

                If folderIdent = "Folder" Then
                    FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, "expand", 0)
                ElseIf folderIdent = "FolderStart" Then
                    FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, 1, 0)
                Else
                    FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, "expand", 0)
                End If
            End If
        ElseIf (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Or _
                (unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) Then
            If unit.ExpandFlag = 0 Then
                unit.ExpandFlag = 1
                FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, "expand", 1)
            Else
                unit.ExpandFlag = 0
                FZ_FormBase.FZ_FormBase.SetUnitData(unit.UnitNo, "expand", 0)
            End If
        Else
            Return
        End If

        If UpdateFlow(False) = False Then
            Close()
        Else
            SetSelectedUnitNo(unit.UnitNo, False)
        End If

    End Sub

    ''' <summary>
    ''' Positions every nested unit (UnitLevel not 0) in the whole list, not only those under
    ''' baseUnit, after applying and clearing its pending expand shift. GetParentFolderNo also sets
    ''' parentFolder, but the result is reassigned here before SetBaseArea uses it.
    ''' </summary>
    Private Sub ExpandUnitList(ByRef UnitList As List(Of Unit_Base), _
                               ByVal baseUnit As Unit_Base)

        Dim parentFolderNo As Integer = GetParentFolderNo(UnitList, baseUnit)
        parentFolder = UnitList(parentFolderNo)
        SetBaseArea(UnitList, parentFolder)

        Dim absUnitPosX As Integer
        Dim absUnitPosY As Integer


        For Each unit As Unit_Base In UnitList
            ' 親ユニットより下層の場合の処理
            If unit.UnitLevel <> 0 Then
                absUnitPosX = 0
                absUnitPosY = 0

                unit.UnitAreaNo += unit.ExpandArea
                unit.UnitLayerNo += unit.ExpandLayer
                unit.ClearExpandData()
                ' These positions have no 20 px margin and no per-level indent. Example: column 2,
                ' row 3 gives (350, 138), or (350, 130) for a branch. RefreshControl copies
                ' PositionX/Y unchanged for units inside a collapsed block, so these values are
                ' the ones recorded for them.
                If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_BRANCH Then
                    absUnitPosX = unit.UnitAreaNo * 180 - 10
                    absUnitPosY = unit.UnitLayerNo * 46 - 8
                Else
                    absUnitPosX = unit.UnitAreaNo * 180 - 10
                    absUnitPosY = unit.UnitLayerNo * 46
                End If

                unit.PositionX = absUnitPosX
                unit.PositionY = absUnitPosY
            End If
        Next unit

    End Sub

    ''' <summary>
    ''' Walks up at most 10 levels through SeniorFolderNo, starting from baseUnit.UnitNo, and
    ''' returns the number it reaches. A level-0 unit returns its own number, which is always the
    ''' case for units passed in by ExpandControl. Example: a level-2 unit 30 whose senior is 20,
    ''' whose senior is 5, returns 5. The field parentFolder is left on the last unit visited.
    ''' </summary>
    Private Function GetParentFolderNo(ByRef UnitList As List(Of Unit_Base), _
                                       ByVal baseUnit As Unit_Base) As Integer


        Dim level As Integer = baseUnit.UnitLevel
        Dim seniorNo As Integer
        Dim levelIdx As Integer

        If level > 10 Then
            level = 10
        End If
        seniorNo = baseUnit.UnitNo
        For levelIdx = 0 To level - 1
            parentFolder = UnitList(seniorNo)
            seniorNo = parentFolder.SeniorFolderNo
        Next

        Return seniorNo

    End Function

#End Region


End Class
