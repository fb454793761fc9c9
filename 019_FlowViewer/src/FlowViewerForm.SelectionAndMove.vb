' Handles the flow viewer's buttons, scroll bars and auto-scroll timer, and holds the selection
' and move-validation logic for flowchart units. Selection state is kept twice, as unit numbers in
' selectedUnit and as each unit's Selected flag in m_AllUnitList, and ClearAllSelectedUnit and
' SetSelectedUnitNo keep both in step, with ImageWindowS.unitNo following the chosen unit. Panning
' is held in posMoveX/posMoveY: the ValueChanged handlers map scroll values to these offsets,
' SetScrollBarValue maps them back, and scrollBarFlag stops the two from feeding each other. Drop
' targets are vetted by CheckDragDestination and CheckDragAddDestination, which return 0 or a
' negative code, before MoveUnitFolder and _MoveUnit move units through the base form and repair
' branches.
Option Strict Off
Option Explicit On
Imports FZ_FormBase
Imports FZ_PanDASupport
Imports FZ_PanDAForm
Partial Public Class FlowViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    '以下は手のひらスクロール用変数

    Private Sub btnAllView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllView.Click
        ' The whole command sits in one Try, so any failure, including OutOfMemoryException from a
        ' bitmap or the viewer form, ends in the catch block, which shows the form again, reports
        ' the error and closes this form.
        Try
            ' UpdateFlow(True) must succeed before presentSize is read below; on failure the form
            ' closes without a message from here.
            If Not (Me.UpdateFlow(True)) Then           'フローチャートの更新
                Me.Close()
                Exit Sub
            End If
            Dim existFlg As Boolean
            Dim TmpImg As Bitmap        'Graphic作成用
            Dim TmpImg2 As Bitmap                       'Graphic作成用
            ' The probe starts at the full flowchart width and a fixed height of 2000 pixels; the
            ' height shrinks on each allocation failure, and only on WinCE is the width also
            ' halved.
            Dim ImgSize As New Size(presentSize.Width, 2000)

            existFlg = False            'デフォルトはイメージが作れない場合とする
            TmpImg = Nothing
            TmpImg2 = Nothing

            ' At most seven allocation attempts are made, with heights 2000, 1800 and so on down
            ' to 800; if all fail, existFlg stays False and the error message below runs instead
            ' of the viewer.
            For i As Integer = 0 To 6
                Try
                    ' The bitmap is created only to test whether that much memory can be had; it
                    ' is never drawn to and is disposed before the loop ends.
                    TmpImg = New Bitmap(ImgSize.Width, ImgSize.Height)
                Catch ex As Exception
                    'フローチャート全体が入る大きさのイメージの作成ができない（メモリ不足）時の処理
                    ImgSize.Height = ImgSize.Height - 200
                    If Not TmpImg Is Nothing Then
                        TmpImg.Dispose()
                        TmpImg = Nothing

                        System.GC.Collect()
                    End If
                    Continue For
                End Try

                ' Reaching here means one allocation at ImgSize succeeded, and that size becomes
                ' the area budget used for the split-mode decision.
                existFlg = True

                'WinCE用処理
                If System.Environment.OSVersion.Platform = (PlatformID.WinCE) Then
                    ' On the first attempt only, a second bitmap of the same size is tried while
                    ' the first is still alive; if both fit, the loop ends with the full size kept
                    ' and the width is not halved.
                    If (i = 0) Then
                        '画像が作成可能かテスト
                        Try
                            TmpImg2 = New Bitmap(ImgSize.Width, ImgSize.Height)

                            If Not TmpImg Is Nothing Then
                                TmpImg.Dispose()
                                TmpImg = Nothing

                                System.GC.Collect()
                            End If
                            If Not TmpImg2 Is Nothing Then
                                TmpImg2.Dispose()
                                TmpImg2 = Nothing

                                System.GC.Collect()
                            End If
                            Exit For
                        Catch ex As Exception
                            If Not TmpImg2 Is Nothing Then
                                TmpImg2.Dispose()
                                TmpImg2 = Nothing

                                System.GC.Collect()
                            End If
                        End Try
                    End If
                    ' On WinCE every path that did not exit above halves the usable width, e.g.
                    ' 800 becomes 400, so the area compared below is half of what was allocated.
                    ImgSize.Width = ImgSize.Width / 2
                End If

                'Dispose無しだと、必ずOutOfmemoryになる
                If Not TmpImg Is Nothing Then
                    ' Collecting right after disposal returns the probe bitmap's memory before the
                    ' viewer form is created.
                    TmpImg.Dispose()
                    TmpImg = Nothing

                    System.GC.Collect()
                End If
                Exit For
            Next i

            If existFlg Then
                Dim ResultSize As Size    'フローチャートサイズ
                ' Split mode is chosen by area: a flowchart of 800x5000 (4,000,000) against a
                ' probe of 800x2000 (1,600,000) sets split mode, and ResultSize becomes 800 wide
                ' by 1,600,000 / 800 = 2000 high; a chart that fits keeps its own size.
                If (presentSize.Width * presentSize.Height) > (ImgSize.Width * ImgSize.Height) Then
                    m_isSplitMode = True


                    ResultSize.Width = presentSize.Width
                    ResultSize.Height = ((ImgSize.Width * ImgSize.Height) / presentSize.Width)
                Else
                    m_isSplitMode = False

                    ResultSize.Width = presentSize.Width
                    ResultSize.Height = presentSize.Height
                End If

                ' This form stays hidden while AllViewerForm runs modally with Me as owner, and is
                ' shown again only after that form is disposed.
                Me.Visible = False

                Dim frm As New AllViewerForm(ResultSize, presentSize.Height, Me)
                frm.Owner = Me
                frm.ShowDialog()
                frm.Dispose()

                Me.BringToFront()
                Me.Visible = True
            Else
                Dim title As String
                Dim message As String
                title = GetText("ErrorTitle")
                message = GetText("FlowError10")
                Call FZ_SharedClass.ShowMsg(title, message, ConfirmForm.BUTTON_TYPE.OK, False)

            End If

            ' When doubleClickFlg is set, ResetFlow is skipped once and the flag is cleared, so
            ' the next call redraws normally.
            If Not (doubleClickFlg) Then
                Call Me.ResetFlow()
            Else
                doubleClickFlg = False
            End If
        Catch ex As Exception
            ' The form may still be hidden if the viewer threw, so it is shown again before the
            ' message, and its controls are disabled because it is about to close.
            If Not (Visible) Then
                Me.BringToFront()
                Me.Visible = True
            End If
            DisableFormControl()

            ' Out-of-memory gets its own message text; every other exception gets a general one,
            ' and both paths close the form.
            If (ex.GetType() Is GetType(OutOfMemoryException)) Then
                Dim caption As String = GetText("ErrorTitle")
                Dim message As String = GetText("MessageFormClose") & vbCrLf & GetText("FlowError11")

                FZ_SharedClass.ShowMsg(caption, message, ConfirmForm.BUTTON_TYPE.OK, False)

            Else
                Dim caption As String = GetText("ErrorTitle")
                Dim message As String = GetText("MessageFormClose") & vbCrLf & GetText("FlowError9")

                FZ_SharedClass.ShowMsg(caption, message, ConfirmForm.BUTTON_TYPE.OK, False)
            End If

            Me.Close()
        End Try
    End Sub

    Private Sub btnFlowChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlowChart.Click
        Dim message As String
        Dim title As String

        Try
            ' A return value of 1 means remote operation, where saving to a file is refused with a
            ' message and nothing else runs.
            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
                'リモート時はエラー
                title = GetText("ErrorTitle")
                message = GetText("ErrorRemote")

                Call FZ_SharedClass.ShowMsg(title, message, ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If

            ' The file explorer runs as a save dialog (ModeOpen False) rooted at the scene folder,
            ' also offering RAMDISK, with a default name built from the current scene number, e.g.
            ' Scene3Flow.JPG for scene 3.
            Using frm As New FZ_CustomControl.FileExplorer()
                frm.Filter = GetText("ImageFile")
                frm.Text = GetText("FileConfirmForm")
                frm.FilterIndex = 0
                frm.ModeOpen = False
                frm.ExSupportFolder = New String() {"RAMDISK"}
                frm.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.SCENE)
                frm.SelectedFile = "Scene" & GetSceneNo.ToString & "Flow.JPG"

                'フォルダブラウザの表示と入力値の取得
                checkRet = frm.ShowDialog()

                ' SaveFileName is built from the chosen folder and file before the cancel test, so
                ' it is overwritten even when the user cancels.
                SaveFileName = FZ_SharedClass.SetTerminateBackslash(frm.SelectedFolder) + frm.SelectedFile

                'キャンセル処理
                If (checkRet = DialogResult.Cancel) Then
                    ' On cancel, SplitFileName is cleared and the method leaves without redrawing
                    ' the flow.
                    SplitFileName = ""
                    Exit Sub
                End If

                'キャプチャ中にキャンセル
                Dim ProgressForm As New SaveProgressForm(AddressOf ImageSaveProcess, Nothing, 1, 0)
                Using ProgressForm
                    ' ImageSaveProcess is handed to SaveProgressForm as the work to run; the
                    ' dialog result is not acted on, so cancel and completion both go on to the
                    ' redraw.
                    If (ProgressForm.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
                    End If
                End Using
            End Using
            'フローチャートの再描画
            Call ResetFlow()
        Catch ex As Exception

            ' Only an out-of-memory failure disables the form controls before its message; other
            ' failures skip that step, and both paths close the form.
            If (ex.GetType() Is GetType(OutOfMemoryException)) Then
                DisableFormControl()
                Dim caption As String = GetText("ErrorTitle")
                message = GetText("MessageFormClose") & vbCrLf & GetText("FlowError11")

                FZ_SharedClass.ShowMsg(caption, message, ConfirmForm.BUTTON_TYPE.OK, False)
            Else

                Dim caption As String = GetText("ErrorTitle")
                message = GetText("MessageFormClose") & vbCrLf & GetText("FlowError10")

                FZ_SharedClass.ShowMsg(caption, message, ConfirmForm.BUTTON_TYPE.OK, False)
            End If

            Me.Close()
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        '閉じるボタンの時の処理
        Me.Close()
    End Sub

    Private Sub tvwItemList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwItemList.AfterSelect
        SetButtonControl()
    End Sub

    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click
        ModeChange()
    End Sub

    Private Sub TimerScroll_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerScroll.Tick
        TimerScroll.Enabled = False     'チェックの為、移動中はタイマ―動作を一時的に止める
        '実行中且つ対象ドラッグフラグON以外なら、何もしない
        If dragFlg = False AndAlso movFlg = False AndAlso treeFlg = False AndAlso movMode = False Then
            ' Every early exit leaves the timer stopped, because it is only re-enabled after a
            ' scroll step, so auto-scroll ends until the timer is enabled again elsewhere; it runs
            ' only while one of the drag, move, tree or move-mode flags is set.
            Exit Sub
        End If

        '範囲内チェック
        If displayPic IsNot Nothing AndAlso (dragFlg = True Or treeFlg = True) Then
            '手のひらスクロール
            '全体が範囲内
            If displayPic.Location.X >= 0 AndAlso displayPic.Location.Y >= 0 AndAlso displayPic.Location.X + displayPic.Width <= Split_Width AndAlso displayPic.Location.Y + displayPic.Height <= Split_Height Then
                ' While a picture is being dragged, no scroll is needed once it lies wholly inside
                ' the Split_Width by Split_Height area.
                Exit Sub
            End If
        Else
            ' For the other drag kinds the pointer position scrollPos is tested instead; both
            ' edges count as inside, so a point exactly on the border does not scroll.
            If scrollPos.X >= 0 AndAlso scrollPos.Y >= 0 AndAlso scrollPos.X <= Split_Width AndAlso scrollPos.Y <= Split_Height Then
                Exit Sub
            End If
        End If

        '外の場合
        ScrollPanel()

        ' Restarting the timer only here keeps scrolling in repeated steps while the pointer or
        ' picture stays outside the area.
        TimerScroll.Enabled = True             'タイマー動作を再開
    End Sub

    Private Sub scrollBarH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scrollBarH.ValueChanged
        ' scrollBarFlag is True while SetScrollBarValue writes the value, so a value set in code
        ' does not recompute the offset it came from.
        If Not scrollBarFlag Then
            ' The bar value is mapped linearly onto the hidden width: with a 1500-wide chart, a
            ' 500-wide view, Maximum 110 and LargeChange 10, value 50 gives -(50*1000/100) = -500,
            ' shifting the drawing 500 pixels left.
            posMoveX = -(scrollBarH.Value * (presentSize.Width - Split_Width) / (scrollBarH.Maximum - scrollBarH.LargeChange))
            Call RefreshPanel()
        End If
    End Sub

    Private Sub scrollBarV_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scrollBarV.ValueChanged
        If Not scrollBarFlag Then
            ' The vertical mapping uses Maximum - LargeChange + 1 as the full range, the same
            ' denominator SetScrollBarValue uses for the inverse, so both directions agree.
            posMoveY = -(scrollBarV.Value * (presentSize.Height - Split_Height) / (scrollBarV.Maximum - scrollBarV.LargeChange + 1))
            Call RefreshPanel()
        End If
    End Sub

    Private Sub btnDisabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisabled.Click
        '無効ボタン処理
        Call DisableSelectedUnit(-1)
    End Sub

    '範囲選択処理
    Private Sub DragMultiSelectUnit(ByVal start_pt As Point, ByVal end_pt As Point)

        Dim isFirstFlg As Boolean
        ' The corners are normalized so the drag works in any direction: start (300,50) and end
        ' (100,200) give top-left (100,50) and bottom-right (300,200).
        Dim topLeft As Point = New Point( _
        IIf(start_pt.X <= end_pt.X, start_pt.X, end_pt.X), _
        IIf(start_pt.Y <= end_pt.Y, start_pt.Y, end_pt.Y))
        Dim bottomRight As Point = New Point( _
        IIf(start_pt.X <= end_pt.X, end_pt.X, start_pt.X), _
        IIf(start_pt.Y <= end_pt.Y, end_pt.Y, start_pt.Y))

        ' isFirstFlg delays clearing the old selection until a unit is actually enclosed, so a
        ' drag that encloses nothing keeps the previous selection.
        isFirstFlg = False
        For i As Integer = 0 To m_AllUnitList.Count - 1     '全てのユニットを順に処理
            Dim eachUnit As Unit_Base = m_AllUnitList(i)
            Dim unitTopLeft As Point
            Dim unitBottomRight As Point
            ' The unit whose number equals the last index of m_AllUnitList is never selected by
            ' dragging.
            If eachUnit.UnitNo <> m_AllUnitList.Count - 1 Then

                '範囲外の場合は、選択しない
                If end_pt.X > Split_Width Or end_pt.Y > Split_Height Then
                    ' When the drag ends outside the visible split area every unit is skipped, so
                    ' the selection does not change at all.
                    Continue For
                End If
                ' Unit positions are in chart coordinates; adding posMoveX/posMoveY converts them
                ' to the panel coordinates that start_pt and end_pt use.
                unitTopLeft = New Point(eachUnit.PositionX + posMoveX, eachUnit.PositionY + posMoveY)
                unitBottomRight = New Point(unitTopLeft.X + eachUnit.UnitWidth, unitTopLeft.Y + eachUnit.UnitHeight)

                ' Only units lying completely inside the rectangle are selected; a partial overlap
                ' is ignored.
                If unitTopLeft.X >= topLeft.X And unitTopLeft.Y >= topLeft.Y _
                    And unitBottomRight.X <= bottomRight.X And unitBottomRight.Y <= bottomRight.Y Then

                    If isFirstFlg = False Then
                        '最初にユニットを選択した時に、全てのユニットを非選択状態にする
                        Call ClearAllSelectedUnit()

                        isFirstFlg = True
                    End If

                    eachUnit.Selected = True                        '選択状態にする
                    selectedUnit.Add(eachUnit.UnitNo)
                    If eachUnit.UnitNo >= 0 Then
                        ' The panel is repainted after each newly selected unit rather than once
                        ' at the end.
                        Call RefreshPanel()
                    End If

                    '選択されている中で一番上のユニット番号を取得
                    ImageWindowS.unitNo = Common.GetMinValueOfList(selectedUnit)
                End If
            End If
        Next i
    End Sub

    Friend Sub SetupItemTree(ByVal processNo As Integer)

        Try
            ' Process nodes use image index m_ImageMax, while each item node uses its ItemNo, so
            ' tree icons are taken from the image list by item number.
            tvwItemList.Nodes(processNo).ImageIndex = m_ImageMax '静止画一覧
            ' Items are appended after any existing child nodes, so calling this twice for the
            ' same process adds them twice.
            For Each sIdent As ProcItemIdent In manager.GetProcessItems(processNo)
                Dim new_node As New System.Windows.Forms.TreeNode(sIdent.ItemTitle)
                new_node.ImageIndex = sIdent.ItemNo
                tvwItemList.Nodes(processNo).Nodes.Add(new_node)

            Next sIdent

        Catch ex As Exception
            ' Any failure, such as a processNo outside the node collection, is shown as the full
            ' exception text in a plain message box.
            MsgBox(ex.ToString())
        End Try

    End Sub

    Private Sub Unit_Setup(ByVal unit As Unit_Base)
        ' In JOG mode with core RA number 1, setup of camera-image units (see isCameraImageUnit)
        ' is refused without a message.
        If GetOperatingMode() = OperatingMode.MODE_JOG Then
            If GetCoreRANo() = 1 Then                   'core RA2のみの制限
                If isCameraImageUnit(unit.UnitNo) Then Exit Sub
            End If
        End If

        ' SetupUnit returns 0 on success, and only then is the flow rebuilt and the unit selected
        ' again.
        If (SetupUnit(unit.UnitNo, 0) = 0) Then
            If (Me.judgeFlg = True) Then
                Me.judgeFlg = False
            End If

            ' UpdateFlow must run before SetSelectedUnitNo so that the selection and the scroll
            ' work on the refreshed flow.
            If Not (Me.UpdateFlow(False)) Then              'フローチャートの更新
                Me.Close()
                Exit Sub
            End If
            SetSelectedUnitNo(unit.UnitNo)

            ' A completed setup clears the paste flag before the button states are recomputed.
            Me.pasteFlg = False             'ペーストフラグソフト
            SetButtonControl()
        Else
            Dim message As String
            Dim title As String = GetText("ErrorTitle")
            message = GetText("ErrorFailedExec2") + vbCrLf + GetText("ErrorFailedExec3") + vbCrLf + GetText("ErrorFailedExec4")
            Call FZ_SharedClass.ShowMsg(title, message, ConfirmForm.BUTTON_TYPE.OK, False)
        End If
    End Sub

    ' 2007.03.27 add start
    ''' <summary>
    ''' 指定ユニットのメニューテキストを取得する
    ''' </summary>
    ''' <param name="unitNo">取得するユニットNo</param>
    ''' <returns>メニューテキスト</returns>
    ''' <remarks>NG時Throw</remarks>
    Public Function GetDefaultTitle(ByVal unitNo As Integer) As String
        ' Every manager item is searched in turn, comparing its identifier with the unit's; the
        ' first match's title is returned, and an empty string when none matches.
        For num As Integer = 0 To manager.Count - 1
            Dim pii As ProcItemIdent = manager.GetItem(num)
            If GetUnitItemIdent(unitNo) = pii.ItemIdent Then
                Return pii.ItemTitle
            End If
        Next num
        Return ""

    End Function
    ' 2007.03.27 add end

    '選択ユニットのキャリア状態をクリア
    Public Sub ClearAllSelectedUnit()
        '選択されている全てのユニットの選択状態を解除
        '一度すべてのパンダー選択を取り消し
        For Each unitNo As Integer In selectedUnit
            ' Each reset is guarded on its own, so a stored number that no longer indexes
            ' m_AllUnitList is skipped without stopping the rest, and the list is cleared
            ' afterwards in every case.
            Try
                m_AllUnitList(unitNo).Selected = False     'フラグ初期化
            Catch ex As Exception

            End Try
        Next unitNo
        selectedUnit.Clear()            '選択項目クリア
    End Sub

    Public Sub SetSelectedUnitNo(ByVal unitNo As Integer, Optional ByVal scrollPanel As Boolean = True)

        ' The scroll runs before the selection is rebuilt and uses the requested number;
        ' out-of-range numbers are ignored there.
        If scrollPanel Then
            PicMoveForSelectedUnit(unitNo)                  '選択されたユニットを表示
        End If

        Call ClearAllSelectedUnit()

        ' A negative number, or one above GetUnitCount, falls back to selecting unit 0 when the
        ' list holds at least two units, and sets ImageWindowS to -1 for no unit.
        If unitNo > GetUnitCount() Or unitNo < 0 Then       '末尾追加の時（-1）、ENDユニットの外側の時
            If m_AllUnitList.Count >= 2 Then                                 'タイミングによりユニット数無しの時がある
                Dim eachUnit As Unit_Base = m_AllUnitList(0)
                selectedUnit.Add(eachUnit.UnitNo)
                eachUnit.Selected = True                        '選択状態にする
            End If

            ImageWindowS.unitNo = -1
        Else                                    'クリック座標にユニットがある時（通常）
            ' A number in range becomes the only selection, and ImageWindowS follows it.
            selectedUnit.Add(unitNo)                        'ユニット選択
            m_AllUnitList(unitNo).Selected = True               '選択状態にする

            ImageWindowS.unitNo = unitNo
        End If
        Call RefreshPanel()      'ユニット情報の変更を反映
    End Sub

    'ユニット親が選択されているかどうか
    Private Function IsUnitSelectedByParents(ByVal unitNo As Integer) As Boolean
        ' The walk follows SeniorFolderNo upward until it reaches a level-0 unit; the starting
        ' unit itself is never tested, only its ancestors.
        Dim unit As Unit_Base = m_AllUnitList(unitNo)

        While unit.UnitLevel <> 0
            unit = m_AllUnitList(unit.SeniorFolderNo)
            If selectedUnit.Contains(unit.UnitNo) Then Return True
        End While

        Return False
    End Function

    '再帰的に親を調べあげる
    '指定したユニットが指定した種別のもの（またはそれに属するもの）か
    Private Function IsOwnedByUnitType(ByVal unitNo As Integer, ByVal unitType As Unit_Base.UNIT_TYPE, ByVal withSelf As Boolean) As Boolean
        ' A negative number ends the search with False. Callers pass withSelf False, so the first
        ' unit is skipped and only its ancestors can match; each recursive step passes True. A
        ' unit inside a folder inside a parallel block matches TYPE_PARALLELIZE two steps up.
        If unitNo < 0 Then Return False

        Dim unit As Unit_Base = m_AllUnitList(unitNo)
        If withSelf AndAlso unit.UnitType = unitType Then Return True
        If unit.UnitLevel = 0 Then Return False

        Return IsOwnedByUnitType(unit.SeniorFolderNo, unitType, True)
    End Function
    ' 親ユニットが指定した種別か
    Private Function ParentType(ByVal unitNo As Integer, ByVal unitType As Unit_Base.UNIT_TYPE) As Boolean
        ' Unit 0, negative numbers and level-0 units return False; only the direct parent is
        ' compared, unlike IsOwnedByUnitType.
        If unitNo <= 0 Then
            Return False
        End If
        Dim Unit_b As Unit_Base = m_AllUnitList(unitNo)
        If Unit_b.UnitLevel <= 0 Then
            Return False
        End If

        Dim ParentUnit As Unit_Base = m_AllUnitList(Unit_b.SeniorFolderNo)
        If ParentUnit.UnitType = unitType Then
            Return True
        End If
        Return False

    End Function

    'ユニットの追加ができるかチェック(0=OK,以外:エラー)
    Private Function CheckDragAddDestination(ByVal srcUnitIdent As String, ByVal destUnitNo As Integer) As Integer
        'ユニット追加の操作
        Dim status As Integer = 0                       'ステータス初期化

        'ENDユニットの外側へは追加できない
        If (destUnitNo = -1) Then
            ' -1 rejects a drop beyond the END unit; the later checks run only while status is
            ' still 0, so the first failure decides the code.
            status = -1
        End If

        '判定系のものか
        If status = 0 AndAlso IsBlockTask(srcUnitIdent) Then
            ' A block task may only be dropped somewhere inside a parallel block, and not directly
            ' inside a folder.
            If Not IsOwnedByUnitType(destUnitNo, Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE, False) OrElse ParentType(destUnitNo, Unit_Base.UNIT_TYPE.TYPE_FOLDER) Then
                status = -1
            End If
        End If

        'ユニット有効最大数を超えていないか
        If (status = 0) AndAlso (Me.GetUnitCount > 10000) Then
            ' -2 means the flow already holds more than 10000 units.
            status = -2
        End If

        If (status = 0) Then
            ' pasteLevel starts at 0 and takes the depth that the pasted item adds; later tests
            ' override earlier ones, so a source matching several tests gets the last one's value.
            Dim pasteLevel As Integer = Nothing

            If IsBlockUnit(srcUnitIdent) Then
                pasteLevel = 2
            End If
            If IsBlockTask(srcUnitIdent) Then
                pasteLevel = 1
            End If
            If IsBlockStart(srcUnitIdent) Then
                pasteLevel = 1
            End If

            Dim destUnit As Unit_Base = m_AllUnitList(destUnitNo)
            ' For example, destination level 9 plus a block unit's 2 gives 11, which is over the
            ' limit of 10, so the status is -3.
            Dim newLevel As Integer = destUnit.UnitLevel + pasteLevel
            If (newLevel > 10) Then
                status = -3
            End If
        End If

        Return status
    End Function

    'ユニットの移動ができるかチェック(0=OK,以外:エラー)
    Private Function CheckDragDestination(ByVal srcUnit As Unit_Base, ByVal destUnitNo As Integer) As Integer
        Dim status As Integer = 0                       'ステータス初期化

        'ENDユニットは移動できない
        If (status >= 0) Then
            ' The END unit can never be moved.
            If (srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END) Then
                status = -1
            End If
        End If

        '移動元と移動先が同じなら判定を行う
        '1.ENDユニットの外側には移動できない
        '2.ひとつ上のユニットはOKだが、TASKISならNG
        '3.移動元と移動先が同じならOK
        'ここに来れた時は移動ユニットより上には移動できる
        If (status >= 0) Then
            ' A drop on no unit, on the unit itself or on the unit directly after it is rejected,
            ' except that the following unit may be a PARALLELIZETASK.
            If (destUnitNo = -1) OrElse (destUnitNo = srcUnit.UnitNo) OrElse (destUnitNo = srcUnit.UnitNo + 1 AndAlso m_AllUnitList(destUnitNo).UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) Then
                status = -1
            ElseIf 1 <= destUnitNo Then
                Dim destUnit_b As Unit_Base = m_AllUnitList(destUnitNo - 1)
                If (status < 0) Then
                    status = -1
                End If
            End If
        End If

        If status = 0 Then
            ' A folder end can't be dragged alone, and a folder start dropped right after its own
            ' end (FolderEndNo + 1) is rejected unless that slot holds a PARALLELIZETASK.
            If (srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) Or (srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED) Then
                If (srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED) Then    '// FOLDER_ED
                    status = -1
                ElseIf (srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) Then
                    If (srcUnit.FolderEndNo + 1) = destUnitNo Then                      '// FOLDERに隣接するFOLDER_ED
                        Dim destUnitBase As Unit_Base = m_AllUnitList(destUnitNo)
                        If destUnitBase.UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                            status = -1
                        End If
                    ElseIf (destUnitNo < 1) Then                                '// 先頭チェック(START以外は追加できない)
                    End If
                End If
            End If

            If status = 0 Then
                ' Parallel blocks follow the same rules as folders: the end marker can't move, and
                ' the start can't be dropped right after its own end unless a PARALLELIZETASK is
                ' there.
                If (srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Or (srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED) Then
                    If (srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED) Then    '// PARALELLELIZE_ED
                        status = -1
                    ElseIf (srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Then  ' PARALELLELIZE
                        If (srcUnit.FolderEndNo + 1) = destUnitNo Then
                            Dim destUnitBase As Unit_Base = m_AllUnitList(destUnitNo)
                            If destUnitBase.UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                                status = -1
                            End If
                        End If
                    End If
                End If
            End If
            If (status = 0) Then
                ' A parallel task must land at a nonzero level inside a parallel block, not
                ' directly inside a folder, and not in the slot right after its own end;
                ' destinations below 1 skip this check.
                If srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK AndAlso 1 <= destUnitNo Then
                    Dim destUnit_b As Unit_Base = m_AllUnitList(destUnitNo)

                    If (destUnit_b.UnitLevel <> 0) AndAlso (IsOwnedByUnitType(destUnitNo, Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE, False)) AndAlso (Not ParentType(destUnitNo, Unit_Base.UNIT_TYPE.TYPE_FOLDER)) Then
                        'level 1のユニットは直前直後にパラレルは移動出来る
                    Else
                        status = -1
                    End If
                    If (srcUnit.FolderEndNo + 1) = destUnitNo Then
                        '一番終わりの位置には移動出来ない
                        status = -1
                    End If
                End If
            End If

            '貼付先がチェック
            If (status = 0) Then
                ' -2 comes from ChkPasteToChild, and -3 comes from the two depth checks that
                ' follow.
                If (ChkPasteToChild(srcUnit.UnitNo, destUnitNo) = False) Then
                    status = -2
                End If
            End If

            '階層エラーチェック
            If (status = 0) Then
                ' ChkPasteUnitLevel checks every nested unit of a folder or parallel block, while
                ' the next check covers the destination's own level for any unit.
                If (ChkPasteUnitLevel(srcUnit.UnitNo, destUnitNo) = False) Then
                    status = -3
                End If
            End If

            '貼付先の階層エラー(ユニット貼付け)
            If status = 0 Then
                Dim destUnit As Unit_Base
                destUnit = m_AllUnitList(destUnitNo)

                Dim newLevel As Integer
                newLevel = destUnit.UnitLevel
                ' Levels above 10 are rejected, the same limit used by ChkPasteUnitLevel and
                ' CheckDragAddDestination.
                If 10 < newLevel Then                  '階層オーバー
                    status = -3
                End If
            End If
        End If

        Return status
    End Function


    'フローから選択されたユニットを取得
    Public Sub PanelScrollForSelectedUnitFromBmp(ByVal unitNo As Integer)
        ' m_AllUnitList must be handed to the base form first; if that fails, nothing else
        ' happens.
        If Not SetAllUnitList(m_AllUnitList) Then       'FZ_PanDAForm.FZ_PanDAFormにm_AllUnitListを設定
            Exit Sub
        End If

        ' Every parent is expanded before UpdateFlow recomputes the flow and SetSelectedUnitNo
        ' scrolls to the unit.
        Call ExpandAllParent(unitNo)
        If Not (Me.UpdateFlow(False)) Then              'フローチャートの更新
            Me.Close()
            Exit Sub
        End If
        Call SetSelectedUnitNo(unitNo)
    End Sub

    '選択されたユニットを表示
    Private Sub PicMoveForSelectedUnit(ByVal unitNo As Integer)

        ' The range rule is the same as in SetSelectedUnitNo; out-of-range numbers leave the view
        ' unchanged.
        If unitNo > GetUnitCount() Or unitNo < 0 Then
            Exit Sub
        End If

        Dim unit As Unit_Base = m_AllUnitList(unitNo)
        '横移動
        If unit.PositionX + posMoveX < 20 Then
            ' A left edge less than 20 pixels into the panel shifts the view so the unit starts 20
            ' pixels in; otherwise a right edge past Split_Width shifts it so the unit ends one
            ' pixel inside. With PositionX 900, width 100 and Split_Width 500, posMoveX becomes
            ' 500 - 900 - 100 - 1 = -501, putting the right edge at 499.
            posMoveX = 20 - unit.PositionX
            Call SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_H)
        ElseIf (unit.PositionX + unit.UnitWidth + posMoveX) > Split_Width Then
            posMoveX = Split_Width - unit.PositionX - unit.UnitWidth - 1
            Call SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_H)
        End If
        '縦移動
        If unit.PositionY + posMoveY < 20 Then
            ' The vertical direction uses the same 20-pixel top margin and one-pixel bottom rule,
            ' and each direction updates only its own scroll bar.
            posMoveY = 20 - unit.PositionY
            Call SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_V)
        ElseIf unit.PositionY + unit.UnitHeight + posMoveY > Split_Height Then
            posMoveY = Split_Height - unit.PositionY - unit.UnitHeight - 1
            Call SetScrollBarValue(Common.SCROLL_TYPE.SCROLL_V)
        End If
    End Sub

    Private Sub SetScrollBarValue(ByVal type As Common.SCROLL_TYPE)
        ' Setting the flag first stops the ValueChanged handlers from recomputing
        ' posMoveX/posMoveY from the value written here.
        scrollBarFlag = True            'スクロールバー値変更中フラグをTrue
        If type = Common.SCROLL_TYPE.SCROLL_H Then
            If presentSize.Width - Split_Width > 0 Then
                ' This inverts the scroll handler: posMoveX -500 with a 1500-wide chart, a
                ' 500-wide view, Maximum 110 and LargeChange 10 gives 500*100/1000 = 50, clamped
                ' to 0..Maximum; a chart no wider than the view puts the bar at 0.
                Dim hscrollValue As Integer = -(posMoveX * (scrollBarH.Maximum - scrollBarH.LargeChange)) / (presentSize.Width - Split_Width)
                If hscrollValue < 0 Then
                    hscrollValue = 0
                ElseIf hscrollValue > scrollBarH.Maximum Then
                    hscrollValue = scrollBarH.Maximum
                End If
                Me.scrollBarH.Value = hscrollValue
            Else
                Me.scrollBarH.Value = 0
            End If
        ElseIf type = Common.SCROLL_TYPE.SCROLL_V Then
            If presentSize.Height - Split_Height > 0 Then
                ' The vertical bar uses the same inverse, with the +1 denominator from
                ' scrollBarV_ValueChanged.
                Dim vscrollValue As Integer = -(posMoveY * (scrollBarV.Maximum - scrollBarV.LargeChange + 1)) / (presentSize.Height - Split_Height)
                If vscrollValue < 0 Then
                    vscrollValue = 0
                ElseIf vscrollValue > scrollBarV.Maximum Then
                    vscrollValue = scrollBarV.Maximum
                End If
                Me.scrollBarV.Value = vscrollValue
            Else
                Me.scrollBarV.Value = 0
            End If
        End If
        scrollBarFlag = False            'スクロールバー値変更中フラグをFalse
    End Sub

    '========================================================================================
    ' 機能      : ユニットの移動
    ' 返り値    : 移動したユニット数
    ' 機能説明  : ユニットの移動を行う
    ' 備考      : 
    '========================================================================================
    Private Function MoveUnitFolder(ByVal m_SrcNo As Integer, ByVal m_DstNo As Integer) As Integer
        Dim i As Integer
        Dim moveCount As Integer = 0


        Dim unit_b As Unit_Base = m_AllUnitList(m_SrcNo)
        ' The end markers of folders and parallel blocks are never moved on their own, and 0 units
        ' is returned for them.
        If (unit_b.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED) Or (unit_b.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED) Then  '終端ユニットは移動させない
            Return moveCount
        End If

        ' Only units with the identifier FolderStart move as a range; any other unit goes through
        ' a single _MoveUnit call.
        If unit_b.UnitIdent = "FolderStart" Then
            If (m_SrcNo < m_DstNo) Then
                ' Downward, the loop passes position m_SrcNo once for every unit from the start to
                ' FolderEndNo, and any nonzero result returns 0 at once.
                For i = unit_b.UnitNo To unit_b.FolderEndNo
                    If (_MoveUnit(m_SrcNo, m_DstNo) <> 0) Then
                        Return 0
                    End If
                    moveCount += 1
                Next i
            Else
                ' Upward, the loop passes position FolderEndNo the same number of times, and again
                ' any nonzero result returns 0 at once.
                For i = unit_b.UnitNo To unit_b.FolderEndNo
                    If (_MoveUnit(unit_b.FolderEndNo, m_DstNo) <> 0) Then
                        Return 0
                    End If
                    moveCount += 1
                Next i
            End If
        Else
            If (_MoveUnit(unit_b.UnitNo, m_DstNo) <> 0) Then      '１ユニット移動
                Return 0
            End If
            moveCount = 1
        End If

        '分岐の整頓 //移動で壊れるもの
        If (m_SrcNo < m_DstNo) Then
            ' SetBranch is applied to the pair of positions around the destination; a downward
            ' move to the very end (m_DstNo not below GetUnitCount) needs no repair.
            If (m_DstNo < GetUnitCount()) Then     '//一番後への追加では分岐の修正不要
                SetBranch(m_DstNo, (m_DstNo - 1))      '分岐の修正
            End If
        Else
            SetBranch(m_DstNo + 1, m_DstNo)
        End If


        Return moveCount
    End Function

    Private Function _MoveUnit(ByVal m_SrcNo As Integer, ByVal m_DstNo As Integer) As Integer
        Dim retVal As Integer = 0

        ' On a downward move the destination is reduced by the size of the source block, so it
        ' names the position after the source is removed: a single unit (FolderEndNo below 0)
        ' moved from 3 to 8 becomes 7, and a block 3..5 moved to 8 becomes 5.
        If (m_SrcNo < m_DstNo) Then
            Dim folderEndNo As Integer = GetUnitInfo(m_SrcNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.FolderEndNo)
            Dim unitCount As Integer = 1
            If (0 <= folderEndNo) Then
                unitCount = (folderEndNo - m_SrcNo) + 1
            End If
            m_DstNo -= unitCount
        End If

        ' When the adjusted destination equals the source, the call is skipped and 0 (success) is
        ' returned.
        If (m_SrcNo <> m_DstNo) Then
            retVal = FZ_PanDAForm.FZ_PanDAForm.MoveUnit(m_SrcNo, m_DstNo)
        End If

        Return retVal
    End Function

    Private Function isCameraImageUnit(ByVal unitNo As Integer) As Boolean
        Dim unitName As String = GetUnitItemIdent(unitNo)
        ' PickingImage must match exactly, while the other two identifiers match anywhere in the
        ' name.
        If unitName = "PickingImage" Then Return True
        If unitName.IndexOf("CameraImage") >= 0 Then Return True
        If unitName.IndexOf("MultiImaging") >= 0 Then Return True
        Return False
    End Function
    '========================================================================================
    ' 機能      : 指定されたユニットの下層に指定ユニットの１５０個以上ある場合はエラーを返す
    ' 返り値    : 単一ユニットは必ずTrue
    ' 機能説明  : パラである事とある事とフォルダである事
    ' 備考      : 
    '========================================================================================
    Private Function CheckMoveUnitCount(ByVal m_UnitNo As Integer) As Boolean
        Dim unit As Unit_Base = m_AllUnitList(m_UnitNo)

        ' Only folder, parallel and parallel-task units are limited: a folder at 10 ending at 160
        ' gives 150 and fails, and one ending at 159 passes; every other type passes.
        If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER _
             Or unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE _
             Or unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
            If unit.FolderEndNo - unit.UnitNo >= 150 Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' 貼付け先での階層数をチェック
    ''' </summary>
    ''' <param name="m_SrcNo">移動元ユニットNo</param>
    ''' <param name="m_DstNo">移動先ユニットNo</param>
    ''' <returns>階層数が上限以内の場合True</returns>
    ''' <remarks></remarks>
    Private Function ChkPasteUnitLevel(ByVal m_SrcNo As Integer, ByVal m_DstNo As Integer) As Boolean
        Dim destLevel As Integer
        Dim destUnit As Unit_Base
        Dim srcLevel As Integer
        Dim srcUnit As Unit_Base = m_AllUnitList(m_SrcNo)
        destUnit = m_AllUnitList(m_DstNo)
        destLevel = destUnit.UnitLevel

        ' Only folder and parallel starts carry nested units. Each unit's depth relative to the
        ' start is added to the destination level: destination level 8 with a start at level 1 and
        ' a nested unit at level 4 gives 8 + 3 = 11, over 10, so the result is False.
        If srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER _
            Or srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE Then
            srcLevel = srcUnit.UnitLevel
            For i As Integer = srcUnit.UnitNo To srcUnit.FolderEndNo
                Dim eachUnit As Unit_Base = m_AllUnitList(i)
                If 10 < destLevel + (eachUnit.UnitLevel - srcLevel) Then     '階層オーバー
                    Return False
                End If
            Next i
        End If

        Return True
    End Function

    ''' <summary>
    ''' 選択ユニットレベル数をチェック
    ''' </summary>
    ''' <returns>レベル数が同じまたは1以下だった場合Ture</returns>
    ''' <remarks></remarks>
    Private Function ChkCopyUnitLevel() As Boolean
        Dim unitNo As Integer

        ' An empty selection passes.
        If selectedUnit.Count >= 1 Then

            ' 99 is a start value above any real level, and the scan stops early at a level-0 unit
            ' because no lower level exists.
            Dim minUnitLevel As Integer = 99

            For Each unitNo In selectedUnit

                Dim unit As Unit_Base = m_AllUnitList(unitNo)
                If unit.UnitLevel < minUnitLevel Then
                    minUnitLevel = unit.UnitLevel
                End If

                If minUnitLevel = 0 Then
                    Exit For
                End If
            Next

            Dim unitLevel As Integer
            For Each unitNo In selectedUnit
                ' Units with a selected ancestor are ignored, as are END and block end markers,
                ' and every remaining unit must sit at the minimum level; selected levels 1, 1 and
                ' 2 pass only if the level-2 unit's parent is among those selected.
                If IsUnitSelectedByParents(unitNo) Then
                    Continue For
                End If
                Dim unit As Unit_Base = m_AllUnitList(unitNo)

                If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END _
                    Or unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED _
                    Or unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
                    Continue For
                End If

                unitLevel = unit.UnitLevel
                If unitLevel <> minUnitLevel Then
                    Return False
                End If
            Next
        End If

        Return True
    End Function

End Class
