' Lays out, enables and draws the flow chart for this form. SetAllUnitList rebuilds the unit list
' from the unit data, using type-specific setters such as SetBranchUnit. SetBaseArea then
' recursively gives each unit inside an expanded container an area and layer cell and widens the
' container by the size of the expanded containers inside it. RefreshPanel draws only the units
' that overlap the visible split area, shifted by posMoveX/posMoveY, and ScrollPanel moves those
' offsets in 10-pixel steps during drags. FlowPaint finds a bitmap size that can be allocated and
' draws the whole chart at once. The button and menu helpers enable or disable controls based on
' selectedUnit, pasteFlg and the selected tree node.
Option Strict Off
Option Explicit On
'-------------------------------------------------------------------------------
' フローグラフ描画フォーム
' FlowViewerForm.vb
'-------------------------------------------------------------------------------
Imports FZ_FormBase
Imports FZ_PanDAForm
Imports FZ_PanDASupport
Imports System.Windows.Forms
Imports FZ_CustomControl

Partial Public Class FlowViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "デザイナにより生成されるコード"
#End Region


    '-------------------------------------------------------------------------------
    ' SetBaseArea
    ' エリア、レイヤー数の計算　※再帰処理
    ' <引数>
    '  UnitList  : ユニットリスト
    '  baseUnit  : 計算するフォルダ
    '-------------------------------------------------------------------------------
    Private Sub SetBaseArea(ByRef UnitList As List(Of Unit_Base), ByRef baseUnit As Unit_Base)
        '自身のフォルダがExpandFlag=1（展開）である場合に実行する
        If baseUnit.ExpandFlag <> 1 Then
            '非展開の場合はエリアとレイヤーを開始番号にする
            baseUnit.UnitAreaEndNo = 1
            baseUnit.UnitLayerEndNo = 1
            ' The region is recomputed after the end numbers are reset, so a collapsed container
            ' takes exactly one area and one layer.
            baseUnit.UpdateUnitRegion()
            Exit Sub
        End If

        ' Each child is cleared the same way below, because the stretch loop at the end adds onto
        ' ExpandArea and ExpandLayer instead of assigning them.
        baseUnit.ClearExpandData()  '一旦引き延ばしデータは削除

        Dim unitCount As Integer = baseUnit.UnitList.Count
        Dim areaCount As Integer = 0
        Dim layerCount As Integer = 0
        ' The end numbers start at 1 and get areaCount/layerCount added at the end, so the final
        ' value is one more than the farthest cell used inside.
        baseUnit.UnitAreaEndNo = 1
        baseUnit.UnitLayerEndNo = 1

        'エリア数、レイヤー数最大値配列作成
        Dim areaMaxArray((unitCount)) As Integer
        ' Like areaMaxArray, these arrays have upper bound unitCount, so indexes 0..unitCount
        ' cover every area or layer number a child can get. Each slot holds the largest extra size
        ' of an expanded container at that number. layerMaxArrayIf collects only containers in
        ' area 1.
        Dim layerMaxArray((unitCount)) As Integer
        Dim layerMaxArrayIf((unitCount)) As Integer

        ' With no children, the stretch loop below does not run, areaCount and layerCount stay 0,
        ' and the container ends with end numbers 1 and 1.
        If unitCount > 0 Then
            '初期化
            Dim unit As Unit_Base
            For Each unit In baseUnit.UnitList
                ' -1 marks a child as not yet placed. SetUnitTree assigns the numbers, and the
                ' loop after it places any child that still has -1.
                unit.UnitAreaNo = -1
                unit.UnitLayerNo = -1
                unit.UnitAreaEndNo = 1
                unit.UnitLayerEndNo = 1
                unit.ClearExpandData()
            Next unit

            'エリア、レイヤーチェック用 bitマップ配列作成
            Dim checkMapList As List(Of DrawCheckMap)
            ' One check map is made for each index 0..unitCount, which is unitCount + 1 maps, and
            ' they are handed to SetUnitTree.
            checkMapList = New List(Of DrawCheckMap)()
            For idx As Integer = 0 To unitCount
                checkMapList.Add(New DrawCheckMap())
            Next

            'エリア、レイヤーの割り当て：処理は再帰処理<SetUnitTree>に任せる
            SetUnitTree(baseUnit.UnitList, checkMapList, 0, 0, 1, 1, True, False)

            'エリア:レイヤーがNo.1のユニットを探し、順次設定していく
            Dim idxS As Integer
            ' This loop places children that SetUnitTree left unplaced. The first child goes to
            ' area 1, layer 1. Any other child goes into its predecessor's area, one layer below
            ' it, and the cells after it are pushed down.
            For idxS = 0 To unitCount - 1
                Dim unitS As Unit_Base
                unitS = baseUnit.UnitList(idxS)
                If (unitS.UnitAreaNo = -1) Or (unitS.UnitLayerNo = -1) Then
                    If idxS = 0 Then
                        'エリア番号、レイヤーの初期値設定
                        unitS.UnitAreaNo = 1
                        unitS.UnitLayerNo = 1
                        'No1については当該エリアの末端までレイヤーNoをインクリメント
                        Dim nextCount As Integer
                        ' When child 0 is placed late, every later child already in area 1 moves
                        ' down one layer to free layer 1. For example, children at layers 1 and 2
                        ' become 2 and 3.
                        For nextCount = idxS + 1 To unitCount - 1
                            Dim unitNext As Unit_Base
                            unitNext = baseUnit.UnitList(nextCount)
                            'エリア番号が一緒であればカウントアップ
                            If unitS.UnitAreaNo = unitNext.UnitAreaNo Then
                                unitNext.UnitLayerNo = unitNext.UnitLayerNo + 1
                            End If
                        Next nextCount
                    Else
                        'エリア番号、レイヤーの初期値設定
                        Dim unitOld As Unit_Base
                        unitOld = baseUnit.UnitList(idxS - 1)
                        ' The child inherits the area of the child just before it and takes the
                        ' next layer. For example, a predecessor at area 2, layer 3 gives area 2,
                        ' layer 4.
                        unitS.UnitAreaNo = unitOld.UnitAreaNo
                        unitS.UnitLayerNo = unitOld.UnitLayerNo + 1

                        'No１以外については自身のエリア番号内でレイヤーNoがエリア内最大の値に
                        Dim nextCount As Integer
                        For nextCount = 0 To unitCount - 1
                            Dim unitPrev As Unit_Base
                            unitPrev = baseUnit.UnitList(nextCount)
                            ' Every other child in the same area whose layer is greater than the
                            ' predecessor's moves down one layer, including one already at the new
                            ' layer. For example, with the predecessor at layer 3, children at
                            ' layers 4 and 5 become 5 and 6. Children still at -1 are not moved.
                            If unitOld.UnitLayerNo < unitPrev.UnitLayerNo And Not (unitS.UnitNo = unitPrev.UnitNo) Then   '※未判定ユニットを検索
                                If unitS.UnitAreaNo = unitPrev.UnitAreaNo Then
                                    unitPrev.UnitLayerNo = unitPrev.UnitLayerNo + 1
                                End If
                            End If
                        Next
                    End If
                End If
            Next idxS

            'フォルダの配置をチェックする
            Dim idxi As Integer
            ' This second pass walks the children in order. It recurses into each expanded
            ' container, then records, per area and per layer number, the largest number of extra
            ' cells such a container needs.
            For idxi = 0 To unitCount - 1 Step 1
                Dim childUnit As Unit_Base
                Dim nUnit As Unit_Base
                childUnit = baseUnit.UnitList(idxi)
                '当ユニットがフォルダの場合
                nUnit = UnitList(childUnit.UnitNo)
                ' Only folder, parallelize and parallelize-task units with ExpandFlag 1 are
                ' recursed into. Collapsed containers and other units keep a 1×1 size.
                If (nUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER Or nUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE Or nUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) And nUnit.ExpandFlag = 1 Then
                    '再帰処理
                    SetBaseArea(UnitList, nUnit)
                    'エリア情報の保持
                    If nUnit.UnitAreaEndNo > 1 Then
                        Dim areaNo As Integer
                        areaNo = nUnit.UnitAreaNo
                        '一番最大のエリア数を取得
                        If areaMaxArray(areaNo) < nUnit.UnitAreaEndNo - 1 Then
                            areaMaxArray(areaNo) = nUnit.UnitAreaEndNo - 1
                        End If
                    End If
                    'レイヤー情報の保持
                    If nUnit.UnitLayerEndNo > 1 Then
                        Dim layerNo As Integer
                        layerNo = nUnit.UnitLayerNo
                        '一番最大のレイヤー数を取得
                        If layerMaxArray(layerNo) < nUnit.UnitLayerEndNo - 1 Then
                            layerMaxArray(layerNo) = nUnit.UnitLayerEndNo - 1
                        End If
                        'レイヤー情報の保持
                        If nUnit.UnitAreaNo = 1 Then
                            If layerMaxArrayIf(layerNo) < nUnit.UnitLayerEndNo - 1 Then
                                layerMaxArrayIf(layerNo) = nUnit.UnitLayerEndNo - 1
                            End If
                        End If
                    End If
                End If
                ' Every child, container or not, is added after any recursion, so a nested
                ' container's end numbers are final by then.
                baseUnit.AddUnitList(nUnit)
            Next idxi
            ' The check maps are needed only while SetUnitTree runs.
            checkMapList.Clear()
        End If

        '引き延ばしの計算
        Dim unitIdx As Integer
        ' Each child is pushed right by the extra widths of all areas before its own, and down by
        ' the extra heights of all layers above it. For example, for a child at area 3 with
        ' areaMaxArray(2) = 3 and areaMaxArray(1) = 0, ExpandArea grows by 3.
        For unitIdx = 0 To unitCount - 1 Step 1
            Dim unit As Unit_Base
            unit = baseUnit.UnitList(unitIdx)


            'エリア位置にあるユニットのリストを更新
            Dim areaCnt As Integer
            ' Index 0 is never written by the pass above, so it always adds 0.
            For areaCnt = unit.UnitAreaNo - 1 To 0 Step -1
                unit.ExpandArea = unit.ExpandArea + areaMaxArray(areaCnt)
            Next areaCnt

            ' For an If block, children in area 1 other than IfEnd are pushed down only by
            ' expanded containers in area 1. Containers in other areas do not add to their
            ' ExpandLayer.
            If baseUnit.UnitIdent = "If" And unit.UnitAreaNo = 1 And unit.UnitIdent <> "IfEnd" Then
                Dim layerCnt As Integer
                For layerCnt = unit.UnitLayerNo - 1 To 0 Step -1
                    unit.ExpandLayer = unit.ExpandLayer + layerMaxArrayIf(layerCnt)
                Next layerCnt
            Else
                '現在自分がセットされているレイヤーいたる所に引き延ばし要素（ArrayListからFor文）
                Dim layerCnt As Integer
                For layerCnt = unit.UnitLayerNo - 1 To 0 Step -1
                    unit.ExpandLayer = unit.ExpandLayer + layerMaxArray(layerCnt)
                Next layerCnt
            End If

            'エリア、レイヤー位置をMax値を算出
            If (unit.UnitAreaNo + unit.ExpandArea + unit.UnitAreaEndNo - 1) > areaCount Then
                areaCount = unit.UnitAreaNo + unit.ExpandArea + unit.UnitAreaEndNo - 1
            End If
            If (unit.UnitLayerNo + unit.ExpandLayer + unit.UnitLayerEndNo - 1) > layerCount Then
                layerCount = unit.UnitLayerNo + unit.ExpandLayer + unit.UnitLayerEndNo - 1
            End If
        Next unitIdx

        'フォルダのエンドにエリアレイヤーの最大値を格納
        baseUnit.UnitAreaEndNo = baseUnit.UnitAreaEndNo + areaCount
        baseUnit.UnitLayerEndNo = baseUnit.UnitLayerEndNo + layerCount
        baseUnit.UpdateUnitRegion()

    End Sub

    '-------------------------------------------------------------------------------
    ' SetButtonControl
    ' ボタンの有効無効制御
    ' <引数>
    ' 
    ' <戻り値>
    ' なし
    '-------------------------------------------------------------------------------
    Private Sub SetButtonControl()

        ' The search buttons are off when no tree node is selected, or when the selected node's
        ' ImageIndex equals m_ImageMax.
        If tvwItemList.SelectedNode Is Nothing OrElse tvwItemList.SelectedNode.ImageIndex = m_ImageMax Then
            SetButtonEnable(btnSearchUp, False)
            SetButtonEnable(btnSearchDown, False)
        Else
            SetButtonEnable(btnSearchUp, True)
            SetButtonEnable(btnSearchDown, True)
        End If

        Dim selectCnt As Integer
        selectCnt = selectedUnit.Count
        If selectedUnit.Count >= 1 Then
            '複数、シングル選択が有効なボタン
            SetButtonEnable(btnCopy, True)
            SetButtonEnable(btnDelete, True)
            Dim oneUnit As Unit_Base
            ' The last entry of selectedUnit decides the disable button. It is off when that unit
            ' is a folder end, parallelize end or end unit.
            oneUnit = m_AllUnitList(Common.GetLastItemOfList(selectedUnit))
            If oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED Or oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Or oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END Then
                SetButtonEnable(btnDisabled, False)
            Else
                SetButtonEnable(btnDisabled, True)
            End If
            '複数選択時に有効なボタン
            If selectedUnit.Count > 1 Then
                '複数選択可能
                If tvwItemList.SelectedNode Is Nothing OrElse tvwItemList.SelectedNode.ImageIndex = m_ImageMax Then
                    ' With several units selected, Add still follows the tree selection. Insert,
                    ' Rename, New Folder, Save and Load are turned off because they act on one
                    ' unit.
                    SetButtonEnable(btnAdd, False)
                Else
                    SetButtonEnable(btnAdd, True)
                End If
                '複数、シングル選択が有効なボタン
                If pasteFlg = True Then
                    ' Paste follows pasteFlg in both the multiple and single selection cases.
                    SetButtonEnable(btnPaste, True)
                Else
                    SetButtonEnable(btnPaste, False)
                End If
                SetButtonEnable(btnInsert, False)
                SetButtonEnable(btnRename, False)
                SetButtonEnable(btnNewFolder, False)
                SetButtonEnable(btnSave, False)
                SetButtonEnable(btnLoad, False)
            Else
                '編集系機能
                SetButtonEnable(btnRename, True)
                SetButtonEnable(btnLoad, True)
                SetButtonEnable(btnSave, True)
                '複数、シングル選択が有効なボタン
                If pasteFlg = True Then
                    SetButtonEnable(btnPaste, True)
                Else
                    SetButtonEnable(btnPaste, False)
                End If
                If oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Or oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
                    ' A parallel task or parallelize end whose SeniorFolderNo is its own number
                    ' minus one sits directly after its container, and New Folder is off there.
                    ' For example, with the container at 5, a task at 6 whose SeniorFolderNo is 5
                    ' disables it.
                    If oneUnit.SeniorFolderNo = oneUnit.UnitNo - 1 Then
                        SetButtonEnable(btnNewFolder, False)
                    Else
                        SetButtonEnable(btnNewFolder, True)
                    End If
                Else
                    SetButtonEnable(btnNewFolder, True)
                End If
                If tvwItemList.SelectedNode Is Nothing OrElse tvwItemList.SelectedNode.ImageIndex = m_ImageMax Then
                    ' Add and Insert need a selected tree node whose image is not m_ImageMax.
                    SetButtonEnable(btnAdd, False)
                    SetButtonEnable(btnInsert, False)
                Else
                    SetButtonEnable(btnInsert, True)
                    SetButtonEnable(btnAdd, True)
                End If
            End If
        Else
            '複数、シングル選択が有効なボタン
            SetButtonEnable(btnAdd, True)
            ' With nothing selected, only Add stays enabled.
            SetButtonEnable(btnCopy, False)
            SetButtonEnable(btnPaste, False)
            '複数選択可能
            SetButtonEnable(btnInsert, False)
            SetButtonEnable(btnDelete, False)
            SetButtonEnable(btnRename, False)
            SetButtonEnable(btnNewFolder, False)
            SetButtonEnable(btnSave, False)
            SetButtonEnable(btnLoad, False)
            SetButtonEnable(btnDisabled, False)
        End If
    End Sub

    '-------------------------------------------------------------------------------
    ' SetButtonEnable
    ' ボタンの有効無効処理
    ' <引数>
    '-------------------------------------------------------------------------------
    Private Sub SetButtonEnable(ByVal btn As ImageButton, ByVal val As Boolean)

        ' The Enabled property is written only when it would actually change.
        If btn.Enabled <> val Then
            btn.Enabled = val
        End If

    End Sub

    '-------------------------------------------------------------------------------
    ' SetMenuControl
    ' コンテキストメニュー中メニューの有効無効処理
    ' <引数>
    ' unitNo:対象Unitの添え字
    '-------------------------------------------------------------------------------
    Private Sub SetMenuControl(ByVal unitNo As Integer)

        ' -1 means no target unit, and the menu items are left as they were.
        If unitNo = -1 Then
            Exit Sub
        End If

        Dim oneUnit As Unit_Base
        oneUnit = m_AllUnitList(unitNo)

        ' Items are found by their displayed text, and a missing item comes back as Nothing, so
        ' each change is guarded.
        Dim pasteItem As MenuItem = GetContextMenuItem("MenuPasteUnit")
        If pasteFlg = True Then
            If Not pasteItem Is Nothing Then
                pasteItem.Enabled = True
            End If
        Else
            If Not pasteItem Is Nothing Then
                pasteItem.Enabled = False
            End If
        End If

        Dim insertItem As MenuItem = GetContextMenuItem("MenuInsertFolder")
        ' This uses the same rule as btnNewFolder in SetButtonControl: a parallel task or
        ' parallelize end directly after its container cannot take a new folder.
        If oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Or oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
            If oneUnit.SeniorFolderNo = oneUnit.UnitNo - 1 Then
                If Not insertItem Is Nothing Then
                    insertItem.Enabled = False
                End If
            Else
                If Not insertItem Is Nothing Then
                    insertItem.Enabled = True
                End If
            End If
        Else
            If Not insertItem Is Nothing Then
                insertItem.Enabled = True
            End If
        End If

        Dim disableItem As MenuItem = GetContextMenuItem("MenuDisableUnit")
        ' This follows the btnDisabled rule, but for the right-clicked unit instead of the last
        ' selected one.
        If oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED Or oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Or oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END Then
            If Not disableItem Is Nothing Then
                disableItem.Enabled = False
            End If
        Else
            If Not disableItem Is Nothing Then
                disableItem.Enabled = True
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------
    ' GetContextMenuItem
    ' メニュー中アイテムの取得
    ' <引数>
    ' itemName:アイテム名
    ' <戻り値>
    ' 取得できた場合：MenuItem、失敗の場合：Nothing
    '-------------------------------------------------------------------------------
    Private Function GetContextMenuItem(ByVal itemName As String) As MenuItem

        Dim menuItem As MenuItem
        ' Only the top-level items of ContextMenuFlow are searched. The first item whose Text
        ' equals the localized text for itemName is returned.
        For Each menuItem In ContextMenuFlow.MenuItems
            If menuItem.Text = GetText(itemName) Then
                Return menuItem
            End If
        Next menuItem

        Return Nothing

    End Function

    '-------------------------------------------------------------------------------
    ' FlowPaint
    ' フローチャートの作成
    ' <引数>
    '  pnlHeight    : 作成したフローチャートの高さ
    ' <戻り値>
    '  Bitmap       : 作成したフローチャート
    '-------------------------------------------------------------------------------
    Private Function FlowPaint(ByRef pnlHeight As Integer) As Bitmap

        Dim bmpCanvasSize As Size
        ' Probing starts at the full chart width and a height of 2000.
        bmpCanvasSize = New Size(presentSize.Width, 2000)

        '大きすぎるとError、半分にして展開
        Dim memoryOk As Boolean
        memoryOk = False

        'Bitmap関連
        Dim workBmp As Bitmap
        workBmp = Nothing
        Dim workBmp2 As Bitmap
        workBmp2 = Nothing

        Dim count As Integer
        ' There are at most seven allocation attempts. Each failure lowers the height by 200, so
        ' the tries use 2000, 1800, … 800. If all seven fail, memoryOk stays False and Nothing is
        ' returned.
        For count = 0 To 6
            Try
                workBmp = New Bitmap(bmpCanvasSize.Width, bmpCanvasSize.Height)
            Catch ex As Exception
                bmpCanvasSize.Height = bmpCanvasSize.Height - 200
                If workBmp IsNot Nothing Then
                    workBmp.Dispose()
                    workBmp = Nothing
                    GC.Collect()
                End If
                Continue For
            End Try

            ' Only the size matters from here on. Every probe bitmap is disposed before the loop
            ' ends.
            memoryOk = True

            '縦で扱えなくても横を分割することでWinCEでも扱えるようにする
            If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
                ' On WinCE, the first successful size is tested with a second bitmap of the same
                ' size. If both can exist, the loop exits with the full width. If the second
                ' allocation fails, or success came on a later attempt, the width is halved.
                If count = 0 Then
                    Try
                        workBmp2 = New Bitmap(bmpCanvasSize.Width, bmpCanvasSize.Height)
                        If workBmp IsNot Nothing Then
                            workBmp.Dispose()
                            workBmp = Nothing
                            GC.Collect()
                        End If
                        If workBmp2 IsNot Nothing Then
                            workBmp2.Dispose()
                            workBmp2 = Nothing
                            GC.Collect()
                        End If
                        Exit For
                    Catch ex As Exception
                        If workBmp2 IsNot Nothing Then
                            workBmp2.Dispose()
                            workBmp2 = Nothing
                            GC.Collect()
                        End If
                    End Try
                End If
                ' / gives a Double, and with Option Strict Off it is converted back to Integer by
                ' rounding. For example, 801 becomes 400.
                bmpCanvasSize.Width = bmpCanvasSize.Width / 2
            End If
            If Not workBmp Is Nothing Then
                workBmp.Dispose()
                workBmp = Nothing
                GC.Collect()
            End If
            Exit For
        Next
        If memoryOk = False Then
            Return Nothing
        End If

        Dim bmpw As Integer
        Dim bmph As Integer
        bmpw = 0
        bmph = 0
        ' If the chart holds more pixels than the probed canvas, split mode is used. The full
        ' width is kept and the height is cut so the pixel count fits. For example, a probe of
        ' 600×1800 and a chart of 1200×3000 give a height of 900.
        If presentSize.Width * presentSize.Height > bmpCanvasSize.Width * bmpCanvasSize.Height Then
            m_isSplitMode = True
            bmpw = presentSize.Width
            bmph = bmpCanvasSize.Width * bmpCanvasSize.Height / presentSize.Width
        Else
            m_isSplitMode = False
            bmpw = presentSize.Width
            bmph = presentSize.Height
        End If
        ' The chosen height goes back to the caller through the ByRef parameter.
        pnlHeight = bmph


        Dim buf As Bitmap
        buf = New Bitmap(bmpw, bmph)
        Dim gtmp As Graphics
        gtmp = Graphics.FromImage(buf)
        gtmp.Clear(SystemColors.Control)
        '枠表示
        Dim framePen As New Pen(Color.Black, 1)
        If m_isSplitMode Then
            ' In split mode, the bottom edge is drawn at buf.Height, which is one row past the
            ' last pixel row, so only the left, top and right edges appear.
            gtmp.DrawRectangle(framePen, 0, 0, buf.Width - 1, buf.Height)
        Else
            gtmp.DrawRectangle(framePen, 0, 0, buf.Width - 1, buf.Height - 1)
        End If
        framePen.Dispose()

        Dim oneUnit As Unit_Base
        Dim idxu As Integer
        Dim pnt As Point
        For idxu = 0 To m_AllUnitList.Count - 1 Step 1
            oneUnit = m_AllUnitList(idxu)
            ' A unit is drawn only if its top is above the bitmap's bottom. DrawUnit gets the
            ' bitmap size, and no scroll offset is applied here.
            If oneUnit.PositionY < bmph Then
                pnt = New Point(oneUnit.PositionX, oneUnit.PositionY)
                oneUnit.DrawUnit(gtmp, pnt, bmpw, bmph)
            End If
        Next idxu

        ' Connectors are drawn with zero offsets and -1 in place of the selected branch index that
        ' RefreshPanel may pass.
        AddConnecter(connecterList, gtmp, bmpw, bmph, 0, 0, -1)

        gtmp.Dispose()

        Return buf

    End Function

    '-------------------------------------------------------------------------------
    ' RefreshPanel
    ' パネルのリフレッシュ
    '-------------------------------------------------------------------------------
    Private Sub RefreshPanel()

        '前回のフローを破棄
        ClearPicture()

        ' The offsets are clamped to zero at most and to Split minus presentSize at least. For
        ' example, a chart 1500 wide in a 600-wide view keeps posMoveX in -900..0.
        If posMoveX >= 0 Then
            posMoveX = 0
        ElseIf (posMoveX + presentSize.Width) < Split_Width Then
            posMoveX = Split_Width - presentSize.Width
        End If
        If posMoveY >= 0 Then
            posMoveY = 0
        ElseIf (posMoveY + presentSize.Height) < Split_Height Then
            posMoveY = Split_Height - presentSize.Height
        End If
        ' The scroll bars are synced to the clamped offsets before the zero-size checks, so they
        ' update even when nothing is drawn.
        SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_H)
        SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_V)

        ' A Bitmap cannot be created with a zero width or height, so a collapsed view skips
        ' drawing.
        If Split_Width = 0 Then
            Exit Sub
        End If
        If Split_Height = 0 Then
            Exit Sub
        End If

        Dim buf As Bitmap
        buf = New Bitmap(Split_Width, Split_Height)
        Dim g As Graphics
        g = Graphics.FromImage(buf)
        g.Clear(SystemColors.Control)

        Dim oneUnit As Unit_Base
        Dim posx As Integer
        Dim posy As Integer
        posx = 0
        posy = 0
        Dim idx As Integer
        Dim pnt As Point
        For idx = 0 To m_AllUnitList.Count - 1 Step 1
            oneUnit = m_AllUnitList(idx)
            If oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER OrElse oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE OrElse oneUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                ' For a collapsed container, the container itself is still drawn. The index jumps
                ' to its FolderEndNo, and Next moves past that, so the units inside and the end
                ' unit are skipped.
                If oneUnit.ExpandFlag = 0 Then
                    'フォルダを閉じている 
                    idx = oneUnit.FolderEndNo
                End If
            End If
            posx = oneUnit.PositionX + posMoveX
            posy = oneUnit.PositionY + posMoveY

            ' The unit is drawn only when its rectangle, shifted by the scroll offsets, overlaps
            ' the visible area.
            If posx + oneUnit.UnitWidth > 0 AndAlso posx < Split_Width Then
                If posy + oneUnit.UnitHeight > 0 AndAlso posy < Split_Height Then
                    pnt = New Point(posx, posy)
                    oneUnit.DrawUnit(g, pnt, Split_Width, Split_Height)
                End If
            End If
        Next idx

        ' Exactly one selected branch unit that is not disabled gets its index passed to
        ' AddConnecter. AndAlso stops selectedUnit(0) from being read when the selection is empty.
        If selectedUnit.Count = 1 AndAlso m_AllUnitList(selectedUnit(0)).UnitType = Unit_Base.UNIT_TYPE.TYPE_BRANCH AndAlso m_AllUnitList(selectedUnit(0)).UnitDisabled <> 1 Then
            AddConnecter(connecterList, g, Split_Width, Split_Height, posMoveX, posMoveY, selectedUnit(0))
        Else
            AddConnecter(connecterList, g, Split_Width, Split_Height, posMoveX, posMoveY, -1)
        End If

        If Not buf Is Nothing Then
            ' The new bitmap becomes the picture box image, and the next ClearPicture call
            ' disposes it.
            pbFlowView.Image = buf
        End If

        ' Only the Graphics object is released here, because the bitmap lives on as
        ' pbFlowView.Image.
        g.Dispose()

    End Sub

    '-------------------------------------------------------------------------------
    ' ScrollPanel
    ' パネルのリフレッシュ
    '-------------------------------------------------------------------------------
    Private Sub ScrollPanel()

        ' While a unit image or tree item is being dragged, scrolling follows the dragged
        ' control's bounds. Otherwise it follows the mouse at scrollPos, and the selection frame
        ' is resized from startPoint, which the scroll step may have moved.
        If Not displayPic Is Nothing AndAlso (dragFlg = True Or treeFlg = True) Then
            isPanelScrollForUnitDrag(displayPic)  'ドラッグ中の対象オブジェクトの移動に合わせる
        Else
            isPanelScrollForFrameDrag(scrollPos)  'マウス移動に合わせてスクロール
            If movFlg = True Then
                Common.ResizeFrame(startPoint, New Point(scrollPos.X, scrollPos.Y))
            End If
        End If

        ' The panel is redrawn after every call, whether or not the offsets changed.
        RefreshPanel()

    End Sub

    '-------------------------------------------------------------------------------
    ' ClearPicture
    ' フロー関連変数の開放
    '-------------------------------------------------------------------------------
    Private Sub ClearPicture()

        ' The current picture and flowBmp are disposed and set to Nothing, with a collection after
        ' each, before new bitmaps are made.
        If Not pbFlowView.Image Is Nothing Then
            pbFlowView.Image.Dispose()
            pbFlowView.Image = Nothing
            GC.Collect()
        End If
        If Not flowBmp Is Nothing Then
            flowBmp.Dispose()
            flowBmp = Nothing
            GC.Collect()

        End If
    End Sub

    '-------------------------------------------------------------------------------
    ' isPanelScrollForUnitDrag
    ' ユニットドラッグ中のPanelスクロール処理
    ' <引数>
    ' movCtl:移動する対象オブジェクト
    '-------------------------------------------------------------------------------
    Private Function isPanelScrollForUnitDrag(ByVal movCtl As Control) As Boolean

        Dim scrollFlg As Boolean
        scrollFlg = False

        'X方向チェック
        If movCtl.Location.X < 0 AndAlso posMoveX < 0 Then
            posMoveX = posMoveX + 10
            SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_H)
            scrollFlg = True
        ElseIf movCtl.Location.X + movCtl.Width > Split_Width AndAlso posMoveX + presentSize.Width > Split_Width Then
            posMoveX = posMoveX - 10
            SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_H)
            scrollFlg = True
        End If

        'Y方向チェック
        If movCtl.Location.Y < 0 AndAlso posMoveY < 0 Then
            posMoveY = posMoveY + 10
            SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_V)
            scrollFlg = True
        ElseIf movCtl.Location.Y + movCtl.Height > Split_Height AndAlso posMoveY + presentSize.Height > Split_Height Then
            posMoveY = posMoveY - 10
            SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_V)
            scrollFlg = True
        End If

        Return scrollFlg

    End Function

    '-------------------------------------------------------------------------------
    ' isPanelScrollForFrameDrag
    ' マウス移動中のPanelスクロール処理
    ' <引数>
    ' mousePos:マウス位置
    '-------------------------------------------------------------------------------
    Private Function isPanelScrollForFrameDrag(ByVal mousePos As Point) As Boolean
        Dim scrollFlg As Boolean
        scrollFlg = False

        'X方向チェック
        If mousePos.X < 0 AndAlso posMoveX < 0 Then
            posMoveX = posMoveX + 10
            SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_H)
            ' During a frame drag, the frame's start point is moved by the same 10 pixels, so it
            ' stays on the same chart point. For example, posMoveX -30 → -20 moves startPoint.X
            ' from 100 to 110.
            If movFlg = True Then
                startPoint.X = startPoint.X + 10
            End If
            scrollFlg = True
        ElseIf mousePos.X > Split_Width AndAlso (posMoveX + presentSize.Width) > Split_Width Then
            posMoveX = posMoveX - 10
            SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_H)
            If movFlg = True Then
                startPoint.X = startPoint.X - 10
            End If
            scrollFlg = True
        End If

        'Y方向チェック
        If mousePos.Y < 0 AndAlso posMoveY < 0 Then
            posMoveY = posMoveY + 10
            SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_V)
            If movFlg = True Then
                startPoint.Y = startPoint.Y + 10
            End If
            scrollFlg = True
        ElseIf mousePos.Y > Split_Height AndAlso posMoveY + presentSize.Height > Split_Height Then
            posMoveY = posMoveY - 10
            SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_V)
            If movFlg = True Then
                startPoint.Y = startPoint.Y - 10
            End If
            scrollFlg = True
        End If

        Return scrollFlg

    End Function

    '-------------------------------------------------------------------------------
    ' SetAllUnitList
    ' ユニットのタイトル・アイコンをセット
    ' <引数>
    '  UnitList  : ユニットリスト
    ' <戻り値>
    '  True/Flase: ユニットのタイトル・アイコンをセット成功時は"True"
    '-------------------------------------------------------------------------------
    Private Function SetAllUnitList(ByRef UnitList As List(Of Unit_Base)) As Boolean

        'ユニットの個々の番号
        Dim idxu As Integer
        Dim idxt As Integer

        Dim workUnitList As ProcItemIdent

        'フォルダ識別用フラグ
        Dim levelCount As Integer = 0   'フォルダー階層レベル
        ' Slots 0..10 hold the containing folder index for each nesting level, and -99 means none.
        ' Branch units deeper than level 10 share slot 10.
        Dim seniorFolderUnit(10) As Integer

        Dim judge As Boolean
        Dim unitDisabled As Integer

        'ユニットの処理
        Try
            '初期化処理
            connecterList.Clear()
            absUnitParaList.Clear()
            UnitList.Clear()
            '前回のフローを破棄
            ClearPicture()
            System.GC.Collect()
            errInfo = False
            levelCount = 0

            Dim idxf As Integer
            For idxf = 0 To 10 Step 1
                seniorFolderUnit(idxf) = -99
            Next idxf

            'ユニット登録順番号のチェック
            If GetUnitCount() = 0 Then
                ' With no registered units, a single normal unit is built at index 0. idxt is
                ' still 0 here.
                SetNormalUnit(UnitList, 0, levelCount, seniorFolderUnit, idxt)
                Return Not errInfo
            End If

            '各ユニットのアップデート処理部分
            For idxu = 0 To GetUnitCount()
                If errInfo Then
                    Return Not errInfo
                End If

                ' idxt ends at the first manager item whose ItemIdent matches, and setters use it
                ' as the icon index. If nothing matches, the For loop leaves idxt at
                ' manager.Count.
                For idxt = 0 To manager.Count - 1 Step 1
                    workUnitList = manager.GetItem(idxt)
                    If GetUnitItemIdent(idxu) = workUnitList.ItemIdent Then
                        Exit For
                    End If
                Next idxt

                ' Branch idents and LoopExit are tested before the block checks, so they always go
                ' to their own setters.
                If branchList.Contains(GetUnitItemIdent(idxu)) Then
                    judge = SetBranchUnit(UnitList, idxu, levelCount, seniorFolderUnit, idxt)
                ElseIf GetUnitItemIdent(idxu) = "LoopExit" Then
                    judge = SetLoopExitUnit(UnitList, idxu, levelCount, seniorFolderUnit, idxt)
                ElseIf IsBlockStart(idxu) Then   'フォルダーチェック：フォルダー
                    judge = SetFolderUnit(UnitList, idxu, levelCount, seniorFolderUnit, idxt)
                ElseIf IsBlockEnd(idxu) Then     'フォルダーチェック：フォルダー
                    judge = SetFolderEndUnit(UnitList, idxu, levelCount, seniorFolderUnit, idxt)
                ElseIf IsBlockUnit(idxu) Then    'フォルダーチェック：パラレル
                    judge = SetParallelizeUnit(UnitList, idxu, levelCount, seniorFolderUnit, idxt)
                ElseIf IsBlockTask(idxu) Then    'フォルダーチェック：パラレル
                    ' A parallel task at folder level 0 has no containing block. The form is
                    ' disabled, the unit's index and title are shown in an error message, and the
                    ' form closes.
                    If levelCount = 0 Then
                        DisableFormControl()
                        'パラレルタスクがフォルダー層配下の無いところにあった場合
                        Dim tlt As String = GetText("ErrorTitle")
                        Dim msg As String
                        msg = GetText("MessageFormClose") & vbCrLf & _
                               GetText("FlowError15") & vbCrLf & _
                               idxu.ToString() & "." & GetUnitTitle(idxu)
                        FZ_SharedClass.ShowMsg(tlt, msg, ConfirmForm.BUTTON_TYPE.TYPE_OK, False)
                        Me.Close()
                        Return False
                    End If
                    judge = SetParallelizeTask(UnitList, idxu, levelCount, seniorFolderUnit, idxt)
                ElseIf IsBlockUnitEnd(idxu) Then    'フォルダーチェック：パラレル
                    judge = SetParallelizeEndUnit(UnitList, idxu, levelCount, seniorFolderUnit, idxt)
                Else
                    judge = SetNormalUnit(UnitList, idxu, levelCount, seniorFolderUnit, idxt)
                End If

                If Not judge Then
                    Return False
                End If

                'ウィンドウに開いている状態に書き換え
                unitDisabled = GetDisableUnit(idxu, 0)
                m_AllUnitList(idxu).UnitDisabled = unitDisabled
            Next idxu

            ' These follow-up steps run once, after every unit has been built.
            SetUnitList(UnitList) 'UnitListを更新
            SetUnitEnable(UnitList)
            SetBranchCount(UnitList) '分岐の数を取得
            SetUnitPosition(UnitList)

            '削除されているボックスをクリア
            SetDisabledUnit(UnitList)

            Return Not errInfo

        Catch ex As Exception
            DisableFormControl()
            Dim tlt As String = GetText("ErrorTitle")
            Dim msg As String
            ' An out-of-memory failure gets its own message. Any other exception gets a generic
            ' one, and both close the form.
            If ex.GetType Is GetType(OutOfMemoryException) Then
                msg = GetText("MessageFormClose") & vbCrLf & GetText("FlowError11")
            Else
                msg = GetText("MessageFormClose") & vbCrLf & GetText("ErrorException1")
            End If
            FZ_SharedClass.ShowMsg(tlt, msg, ConfirmForm.BUTTON_TYPE.TYPE_OK, False)
            Me.Close()
            Return False
        End Try

    End Function

    '-------------------------------------------------------------------------------
    ' SetBranchUnit
    ' 分岐ユニットの設定
    ' <引数>
    '-------------------------------------------------------------------------------
    Private Function SetBranchUnit(ByRef UnitList As List(Of Unit_Base), ByVal unitNo As Integer, ByRef levelCount As Integer, ByRef seniorFolderUnit() As Integer, ByVal itemCount As Integer) As Object

        '一時作業実行バッファ
        Dim workUnitList As New BranchUnit(Me)

        '定義情報取得
        workUnitList.UnitNo = unitNo
        workUnitList.UnitIdent = GetUnitItemIdent(unitNo)
        workUnitList.UnitTitle = GetUnitTitle(unitNo)
        workUnitList.UnitDisabled = GetDisableUnit(unitNo, 0)

        'フォルダーの階層
        If judgeFlg = True Then
            ' UnitJudge is read only when judgeFlg is set, and is 0 otherwise.
            workUnitList.UnitJudge = GetUnitJudge(unitNo)
        Else
            workUnitList.UnitJudge = 0
        End If
        workUnitList.FolderEndNo = unitNo
        workUnitList.UnitEnable = False
        workUnitList.UnitLevel = levelCount
        ' Nesting deeper than 10 uses slot 10 of seniorFolderUnit.
        If levelCount <= 10 Then
            workUnitList.SeniorFolderNo = seniorFolderUnit(levelCount)
        Else
            workUnitList.SeniorFolderNo = seniorFolderUnit(10)
        End If

        '分岐データ取得のための宣言
        Dim arrayTitle As New ArrayList
        Dim arrayValue As New ArrayList
        Dim cnt As Integer
        cnt = 0

        '分岐ジャンプ先の設定
        Dim nextUnitNo As Integer
        nextUnitNo = unitNo + 1

        Dim Value As Double

        ' An enabled branch reads its branch entries from branchFile. For an entry of the form
        ' "X;Y" where data item Y reads 0, the slot gets -1. Otherwise data item X's value is the
        ' jump target. A failed read adds nothing, so the list can be shorter than BranchCount.
        If workUnitList.UnitDisabled = 0 Then
            '分岐での分岐数取得のために設定ファイルから読み込み
            GetProfileData(branchFile, workUnitList.UnitIdent, arrayTitle, arrayValue, cnt)

            '各分岐ジャンプ先に対して分岐先INDEXを設定
            Dim idx As Integer
            For idx = 0 To cnt - 1 Step 1
                Dim work() As String
                work = Split(arrayValue(idx).ToString(), ";")
                If work.Length = 2 Then
                    If GetUnitData(workUnitList.UnitNo, work(1), Value) = 0 Then
                        If Value = 0 Then
                            workUnitList.AddNextUnitNo(-1)
                            Continue For
                        End If
                    End If
                End If
                If GetUnitData(workUnitList.UnitNo, work(0), Value) = 0 Then
                    workUnitList.AddNextUnitNo(CInt(Value))
                End If

            Next idx
            workUnitList.BranchCount = cnt
        ElseIf workUnitList.UnitDisabled = 1 Then
            workUnitList.AddNextUnitNo(nextUnitNo)
            workUnitList.BranchCount = 1
        End If

        ' If the next unit is a block task or block end, this branch ends the current level, so
        ' the ByRef levelCount drops for the units that follow. For IfElse and IfEnd, it drops
        ' only when IsIfElseScope confirms the scope one level up.
        If IsBlockTask(nextUnitNo) Then   'フォルダーチェック
            If GetUnitItemIdent(nextUnitNo) = "IfElse" Then  'ElseIf系処理
                'フォルダーIfまでを検索
                If IsIfElseScope(UnitList, unitNo, workUnitList.UnitLevel - 1) Then
                    levelCount = levelCount - 1
                End If
            Else
                '当該分岐箇所の次ユニットの情報です（ユニット<１つ後>レベルと当該分岐レベルの比較のため）
                levelCount = levelCount - 1
            End If
        ElseIf IsBlockUnitEnd(nextUnitNo) Then
            If GetUnitItemIdent(nextUnitNo) = "IfEnd" Then
                'フォルダーIfまでを検索
                If IsIfElseScope(UnitList, unitNo, workUnitList.UnitLevel - 1) Then
                    levelCount = levelCount - 1
                End If
            Else
                levelCount = levelCount - 1
            End If
        End If

        'アイコン画像の設定
        workUnitList.IconImage = tvwItemList.ImageList.Images(itemCount)
        workUnitList.UnitType = Unit_Base.UNIT_TYPE.TYPE_BRANCH
        workUnitList.UpdateUnitRegion()
        UnitList.Add(workUnitList)

        Return True

    End Function


End Class
