' Holds the state fields, constructor and button handlers of a viewer that edits a flow of
' processing units listed in m_AllUnitList, shown in the tvwItemList tree and drawn in pbFlowView.
' Each button handler forwards to an edit method, usually passing the last entry of selectedUnit,
' or -1 when nothing is selected. Load, append and insert first enforce a cap of 10000 units and a
' nesting depth of 10. After a change they rebuild m_AllUnitList with SetAllUnitList before
' reading it by index, then select and redraw through SetFlowStatus or UpdateFlow. Searching and
' inserting take the unit kind from the image index of the node selected in the tree.
Imports FZ_PanDASupport.ConfirmForm
Imports FZ_PanDASupport.FZ_SharedClass
Imports FZ_PanDASupport
Imports FZ_FormBase
Imports FZ_PanDAForm

Partial Public Class FlowViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
   
#Region "内部変数"

    ''' <summary>
    ''' Indexed by unit number: the code reads m_AllUnitList(n) and follows UnitNo, SeniorFolderNo
    ''' and FolderEndNo through it. It is refilled by SetAllUnitList, so after any insert, load or
    ''' delete it must be refreshed before indexing, or entries point at shifted units.
    ''' </summary>
    Friend m_AllUnitList As New List(Of Unit_Base)
    Friend m_isSplitMode As Boolean = False
    ''' <summary>
    ''' A tree node whose ImageIndex equals this value is handled the same as having no node
    ''' selected: search, add and insert show FlowWarnMsg6. It starts at -1 and is not assigned
    ''' anywhere in this file.
    ''' </summary>
    Private m_ImageMax As Integer = -1

#Region "選択済みユニット情報"

    ''' <summary>
    ''' Unit numbers in selection order. The last entry is the target for insert, paste, rename,
    ''' save, load and the start point of both searches. An empty list is passed on as -1.
    ''' </summary>
    Private selectedUnit As New List(Of Integer)

#End Region

#Region "コピー／ペースト用メンバー"

    Private copyItemList As New List(Of Integer)
    Private errInfo As Boolean = False
    Private branchList As New ArrayList

    ''ユニットをペーストしたかどうか
    Private pasteFlg As Boolean = False

#End Region

#Region "ドラグ時に使用するメンバー"

    ''ドラグするユニット番号
    Private dragUnitNo As Integer = -1
    ''ドラグ中かどうか
    Private dragFlg As Boolean = False
    ''移動したかどうか
    Private movFlg As Boolean = False

#End Region

#Region "ツリービューにイベントを発生させないためのフラグ"
    ''ツリービューでキーを押されたかどうか
    Private treeFlg As Boolean = False
#End Region

    ''樹形図の編集時はTrue、通常(移動)時はFalse
    Private movMode As Boolean = False

#Region "画面移動用メンバー"

    ''移動ツールで画面をスクロールする移動量
    Private posMoveX As Integer = 0
    ''移動ツールで画面をスクロールする移動量
    Private posMoveY As Integer = 0

#End Region

    'ユニット移動時にスクロールバーを操作したかどうか
    Private scrollBarFlag As Boolean = False
    ''' <summary>
    ''' Starts True. FlowViewerForm_Resize only copies the picture box size and calls ResetFlow
    ''' while this is True, so setting it False stops relayout during a resize.
    ''' </summary>
    Private resizeFlg As Boolean = True

    Friend doubleClickFlg As Boolean = False

#End Region

#Region "成分処理"

    ''ファイルからユニットを読み込む
    Private Sub LoadUnitFromFile(ByVal unitNo As Integer)
        ' -1 comes from btnLoad_Click when no unit is selected, so loading needs a target
        ' position.
        If unitNo < 0 Then
            Dim warnMsg As String
            warnMsg = GetText("FlowWarnMsg6")
            Dim ret As Integer
            ret = ShowMsg(GetText("FlowWarnTitle"), warnMsg, BUTTON_TYPE.OKOnly, False)
            Exit Sub
        End If

        Dim j As Integer = 1
        Dim ret2 As Integer = 0

        ' The target index is kept in saveUnitNo because every step after the dialogs places,
        ' checks and selects the loaded units from this position.
        saveUnitNo = unitNo  '元の位置
        Using selExplorer As New FZ_CustomControl.FileExplorer()
            selExplorer.Filter = GetText("UnitFile")
            selExplorer.FilterIndex = 0
            selExplorer.RootFolder = GetFolderPath(FOLDERNAME.RootFolder)
            selExplorer.SelectedFolder = GetFolderPath(FOLDERNAME.LoadSave)
            selExplorer.ExSupportFolder = New String() {"RAMDISK"}
            ' LoadFileName joins the chosen folder, given a trailing backslash by
            ' SetTerminateBackslash, with the chosen file name. A cancelled explorer dialog then
            ' ends the method with nothing changed.
            checkRet = selExplorer.ShowDialog()
            Dim folderPath As String
            folderPath = selExplorer.SelectedFolder
            LoadFileName = SetTerminateBackslash(selExplorer.SelectedFolder) + selExplorer.SelectedFile

            If checkRet = Windows.Forms.DialogResult.Cancel Then  'キャンセルの場合
                Exit Sub
            End If
            ' The test is strictly greater than 10000, so a flow with exactly 10000 units may
            ' still load more.
            If GetUnitCount() > 10000 Then  'UNIT数が多い場合
                Dim errMsg As String
                errMsg = GetText("FlowError1") + vbCrLf + GetText("FlowError2")
                ShowMsg(GetText("ErrorTitle"), errMsg.Replace(";", vbCrLf), BUTTON_TYPE.OKOnly, False)
                Exit Sub
            End If
            ' FileLoadProcess runs under the progress dialog. If that dialog is cancelled, the
            ' original unit is reselected with SetFlowStatus(..., False) and the list is not
            ' rebuilt. Afterwards loadRet decides the outcome: only 0 continues, and any other
            ' value leaves the method without refreshing.
            Using myForm2 As New SaveProgressForm(AddressOf FileLoadProcess, Nothing, 1, 2)

                If myForm2.ShowDialog() = Windows.Forms.DialogResult.Cancel Then 'Cancel時は選択ユニットは更新しない
                    SetFlowStatus(saveUnitNo, False)
                    Exit Sub
                End If
            End Using
        End Using

        If loadRet = 0 Then  'OK

            Dim unitFld As Unit_Base
            Dim i As Integer
            Dim unit2 As Unit_Base
            Dim msg As String
            Dim warnmsg As String

            'ロードされたファイルの'BEGIN*****の階層が10以下なら配置
            If SetAllUnitList(m_AllUnitList) = False Then Exit Sub
            ' The unit at saveUnitNo is the start of what was loaded, and the loop checks it
            ' through its FolderEndNo. The first unit nested deeper than 10 makes
            ' DeleteUnitProc(saveUnitNo) remove it, shows FlowWarnMsg5, and sets ret2 to -1.
            ' Example: loaded units 5..12 with unit 9 at level 11 means unit 5 is deleted.
            unitFld = m_AllUnitList(saveUnitNo)
            For i = saveUnitNo To unitFld.FolderEndNo
                unit2 = m_AllUnitList(i)
                If unit2.UnitLevel > 10 Then
                    DeleteUnitProc(saveUnitNo)
                    warnmsg = GetText("FlowWarnMsg5")
                    ShowMsg(GetText("FlowWarnTitle"), warnmsg, BUTTON_TYPE.OKOnly, False)
                    ret2 = -1
                    Exit For
                End If
            Next
            '選択ユニットが'BEGIN*****
            If ret2 = 0 And GetUnitItemIdent(saveUnitNo) = folderIdent Then

                msg = GetText("FlowWarnMsg22")
                ShowMsg(GetText("FlowWarnTitle"), msg, BUTTON_TYPE.OKOnly, False)

            End If
            ' Position 0 is expected to hold a camera image unit. Loading something else there
            ' only shows a warning and does not stop the load.
            If isCameraImageUnit(saveUnitNo) = False And saveUnitNo = 0 Then

                warnmsg = GetText("FlowWarnMsg1") + vbCrLf + GetText("FlowWarnMsg2")
                ShowMsg(GetText("FlowWarnTitle"), warnmsg, BUTTON_TYPE.OKOnly, False)

            End If

            ' The list is rebuilt again because the DeleteUnitProc call above may have run after
            ' the first rebuild.
            If SetAllUnitList(m_AllUnitList) = False Then Exit Sub
            If judgeFlg Then
                judgeFlg = False
            End If

            ' AndAlso binds tighter than OrElse, so this reads: (not folder and not parallelize
            ' and not parallelize task) OrElse ExpandFlag = 1. Ordinary units always get their
            ' parents expanded. Container units get them expanded only when their own expand flag
            ' is 1.
            If (m_AllUnitList(saveUnitNo).UnitType <> Unit_Base.UNIT_TYPE.TYPE_FOLDER) AndAlso _
                    (m_AllUnitList(saveUnitNo).UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) AndAlso _
                    (m_AllUnitList(saveUnitNo).UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) _
                    OrElse m_AllUnitList(saveUnitNo).ExpandFlag = 1 Then
                ExpandAllParent(saveUnitNo)
            End If

            SetFlowStatus(saveUnitNo, True)
            Exit Sub
        End If
    End Sub

    ''1つ前の同じ種類のユニットを検索する
    Private Sub SearchPrev()

        ' Same guard as AddNewUnit and SearchNext: a search needs a real item kind chosen in the
        ' tree.
        If IsNothing(tvwItemList.SelectedNode) OrElse tvwItemList.SelectedNode.ImageIndex = m_ImageMax Then
            Dim warnMsg As String
            warnMsg = GetText("FlowWarnMsg6")
            Dim ret As Integer
            ret = ShowMsg(GetText("FlowWarnTitle"), warnMsg, BUTTON_TYPE.OKOnly, False)
            Exit Sub
        End If

        If tvwItemList.SelectedNode.ImageIndex >= 0 Then

            Dim count As Integer = 1
            ' The scan starts just before the last selected unit. With an empty selection no is
            ' -1, the range -2 to 0 step -1 is empty, and nothing happens.
            Dim no As Integer = IIf(selectedUnit.Count = 0, -1, Common.GetLastItemOfList(selectedUnit))

            ' VB evaluates the For bounds once, so the loop visits no-1 down to 0. Example: last
            ' selected 7 checks 6, 5, ... 0 and stops at the first unit whose ItemIdent matches
            ' the tree item.
            For unitNo As Integer = no - count To 0 Step -1

                Dim item As ProcItemIdent = manager.GetItem(tvwItemList.SelectedNode.ImageIndex)
                If (GetUnitItemIdent(unitNo) = item.ItemIdent) Then

                   
                    Dim unit As Unit_Base = m_AllUnitList(unitNo)
                    
                    ' A match inside a folder is skipped when its senior folder's "expand" value
                    ' is 0 and IsExpandEnable refuses that folder. Otherwise the folder chain is
                    ' expanded and redrawn, and a failed UpdateFlow closes the form.
                    If (unit.UnitLevel >= 1) Then

                        Dim expandFlg As Double = 0

                        GetUnitData(unit.SeniorFolderNo, "expand", expandFlg)

                        If ((expandFlg = 0) And Not IsExpandEnable(unit.SeniorFolderNo)) Then
                            'ユニットがグレーアウトしているまたは上位Folderの移動が可能でない場合、
                            'その上位Folderの範囲には移動できない
                            Continue For
                        End If

                        Dim parentFld As Unit_Base = m_AllUnitList(unit.SeniorFolderNo)
                        ExpandAllParent(parentFld.UnitNo)
                        If UpdateFlow(False) = False Then Me.Close() : Exit Sub

                    End If

                    ' Only the first match is selected; the search moves one step per click.
                    SetSelectedUnitNo(unitNo, True)
                    SetButtonControl()
                    Exit Sub
                End If
                count += 1
            Next
        End If
    End Sub

    ''1つ後の同じ種類のユニットを検索する
    Private Sub SearchNext()

        If IsNothing(tvwItemList.SelectedNode) OrElse tvwItemList.SelectedNode.ImageIndex = m_ImageMax Then
            Dim warnMsg As String
            warnMsg = GetText("FlowWarnMsg6")
            Dim ret As Integer
            ret = ShowMsg(GetText("FlowWarnTitle"), warnMsg, BUTTON_TYPE.OKOnly, False)
            Exit Sub
        End If

        If tvwItemList.SelectedNode.ImageIndex >= 0 Then
            Dim totalCnt As Integer = GetUnitCount()
            Dim no As Integer = IIf(selectedUnit.Count = 0, -1, Common.GetLastItemOfList(selectedUnit))

            ' The scan runs upward from the unit after the last selection, or from 0 when nothing
            ' is selected. Example: last selected 3 of 10 units checks 4..9.
            For unitNo As Integer = no + 1 To totalCnt - 1
                Dim item As ProcItemIdent = manager.GetItem(tvwItemList.SelectedNode.ImageIndex)
          
                If (GetUnitItemIdent(unitNo) = item.ItemIdent) Then
                    Dim unit As Unit_Base = m_AllUnitList(unitNo)
                    If (unit.UnitLevel >= 1) Then
                        Dim expandFlg As Double = 0
                        GetUnitData(unit.SeniorFolderNo, "expand", expandFlg)
                        If ((expandFlg = 0) And Not IsExpandEnable(unit.SeniorFolderNo)) Then
                            'ユニットがグレーアウトしているまたは上位Folderの移動が可能でない場合、
                            'その上位Folderの範囲には移動できない
                            Continue For
                        End If
                        ' This passes the matched unit itself, while SearchPrev passes its senior
                        ' folder to ExpandAllParent.
                        ExpandAllParent(unit.UnitNo)
                        If UpdateFlow(False) = False Then Me.Close() : Exit Sub

                    End If
                    SetSelectedUnitNo(unitNo, True)
                    SetButtonControl()
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''ユニットの追加（末尾か途中か）
    Private Sub AddNewUnit()

        If GetUnitCount() > 10000 Then
            Dim errMsg As String
            errMsg = GetText("FlowError1") + vbCrLf + GetText("FlowError2")
            ShowMsg(GetText("ErrorTitle"), errMsg.Replace(";", vbCrLf), BUTTON_TYPE.OKOnly, False)
            Exit Sub
        End If

        If IsNothing(tvwItemList.SelectedNode) OrElse tvwItemList.SelectedNode.ImageIndex = m_ImageMax Then
            Dim warnMsg As String
            warnMsg = GetText("FlowWarnMsg6")
            Dim ret As Integer
            ret = ShowMsg(GetText("FlowWarnTitle"), warnMsg, BUTTON_TYPE.OKOnly, False)
            Exit Sub
        End If

        If tvwItemList.SelectedNode.ImageIndex >= 0 Then

            Dim item As ProcItemIdent = manager.GetItem(tvwItemList.SelectedNode.ImageIndex)

            Dim ret As Integer

            ' Block tasks are refused when appending, because InsertNewUnit only accepts them
            ' under a parallelize or parallelize-task parent.
            If IsBlockTask(item.ItemIdent) Then
                Dim errMsg As String
                errMsg = GetText("FlowError13")
                ret = ShowMsg(GetText("ErrorTitle"), errMsg, BUTTON_TYPE.OKOnly, False)
                Exit Sub
            End If

            ' Inserting before index GetUnitCount() places the new unit after the last one. An
            ' empty flow instead calls InsertUnit(0) directly, and a non-zero return is reported
            ' as the capacity error.
            If GetUnitCount() > 0 Then
                'ユニット数が 0 より大きい時
                InsertUnitProcPrev(GetUnitCount(), item.ItemIdent)
            Else
                'ユニット数が 0 の時
                ret = FZ_PanDAForm.FZ_PanDAForm.InsertUnit(0, item.ItemIdent)
                If ret <> 0 Then
                    Dim errMsg As String
                    errMsg = GetText("FlowError1") + vbCrLf + GetText("FlowError2")
                    ShowMsg(GetText("ErrorTitle"), errMsg.Replace(";", vbCrLf), BUTTON_TYPE.OKOnly, False)
                    Exit Sub
                End If
            End If
            If judgeFlg Then
                judgeFlg = False
            End If
            ' The appended unit is the last one, so it becomes the selection.
            SetFlowStatus(GetUnitCount() - 1, True)
        End If
    End Sub

    ''行選択ユニットのひとつ前にユニットを挿入する
    Private Sub InsertNewUnit()

        If GetUnitCount() > 10000 Then
            Dim errMsg As String
            errMsg = GetText("FlowError1") + vbCrLf + GetText("FlowError2")
            ShowMsg(GetText("ErrorTitle"), errMsg.Replace(";", vbCrLf), BUTTON_TYPE.OKOnly, False)
            Exit Sub
        End If

        Dim ret As Integer
        ' ret works as a flag: 0 means a usable tree node is selected, 1 means it is not.
        If Not IsNothing(tvwItemList.SelectedNode) AndAlso tvwItemList.SelectedNode.ImageIndex <> m_ImageMax Then

            ret = 0

        Else

            ret = 1

        End If
        ' Integer Or Boolean: a True comparison converts to -1, so the result is non-zero when
        ' either the node is unusable or no unit is selected, and the warning is shown.
        If ret Or (selectedUnit.Count = 0) Then
            Dim warnMsg As String
            warnMsg = GetText("FlowWarnMsg6")
            ret = ShowMsg(GetText("FlowWarnTitle"), warnMsg, BUTTON_TYPE.OKOnly, False)
        Else
            If tvwItemList.SelectedNode.ImageIndex >= 0 Then

                Dim item As ProcItemIdent = manager.GetItem(tvwItemList.SelectedNode.ImageIndex)     '挿入ユニット
                Dim selUnit As Unit_Base = m_AllUnitList(Common.GetLastItemOfList(selectedUnit))
                ' Inserting before the camera image unit at position 0 would move it off the first
                ' position. This only warns and the insert goes ahead.
                If isCameraImageUnit(selUnit.UnitNo) And selUnit.UnitNo = 0 Then
                    Dim WarnMsg As String
                    WarnMsg = GetText("FlowWarnMsg1") & vbCrLf & GetText("FlowWarnMsg2")
                    FZ_CustomControl.MessageDialog.Show(WarnMsg, GetText("FlowWarnTitle"))
                End If

                Dim disableFlag As Integer

                ' A block task is accepted only when ParentType finds a parallelize or
                ' parallelize-task parent for the target unit.
                If (IsBlockTask(item.ItemIdent)) AndAlso _
                    (ParentType(selUnit.UnitNo, Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Or ParentType(selUnit.UnitNo, Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK)) = False Then
                    Dim errMsg As String
                    errMsg = GetText("FlowError13")
                    ret = ShowMsg(GetText("ErrorTitle"), errMsg, BUTTON_TYPE.OKOnly, False)
                    Exit Sub
                End If
                ' Looks at the unit directly above the insertion point. If it is a parallelize
                ' start other than "If", only block tasks may go right under it.
                If selUnit.UnitNo >= 1 Then
                    Dim parent As Unit_Base = m_AllUnitList(selUnit.UnitNo - 1)  'Ifの中以外に TASK, UNITは挿入できない
                    If IsBlockTask(item.ItemIdent) = False And _
                        parent.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE And _
                        parent.UnitIdent <> "If" Then
                        Dim errMsg As String
                        errMsg = GetText("FlowError13")
                        ret = ShowMsg(GetText("ErrorTitle"), errMsg, BUTTON_TYPE.OKOnly, False)
                        Exit Sub
                    End If
                End If
                ' Here disableFlag is the extra depth the new item adds: 2 for a block unit, 1 for
                ' a block task or block start, 0 otherwise, with later checks overriding earlier
                ' ones. Example: target at level 9 plus a block unit gives 11 and is refused,
                ' while plus a block start gives 10 and is allowed.
                disableFlag = 0

                If IsBlockUnit(item.ItemIdent) Then
                    disableFlag = 2
                End If

                If IsBlockTask(item.ItemIdent) Then
                    disableFlag = 1
                End If

                If IsBlockStart(item.ItemIdent) Then
                    disableFlag = 1
                End If

                If selUnit.UnitLevel + disableFlag > 10 Then
                    Dim warnMsg As String
                    warnMsg = GetText("FlowWarnMsg5")
                    ret = ShowMsg(GetText("FlowWarnTitle"), warnMsg, BUTTON_TYPE.OKOnly, False)
                    Exit Sub
                End If
                ' The new unit takes index selno and the old unit moves down, so the rebuilt list
                ' and the selection both use selno.
                Dim selno As Integer = Common.GetLastItemOfList(selectedUnit)
                InsertUnitProcPrev(selno, item.ItemIdent)
                If SetAllUnitList(m_AllUnitList) = False Then Exit Sub

                If judgeFlg Then
                    judgeFlg = False
                End If
                ExpandAllParent(selno)
                SetFlowStatus(selno, True)
            End If
        End If

    End Sub

#End Region

#Region "成分処理(メンバー)"

    
    ''' <summary>
    ''' The current movMode is applied to the controls before it is flipped. When it is False, the
    ''' tree, view buttons and every edit button are disabled and icon 3 is shown. When it is True,
    ''' they are enabled, icon 1 is shown, and SetButtonControl recomputes the edit buttons. After
    ''' the call movMode holds the opposite value.
    ''' </summary>
    Private Sub ModeChange()
        tvwItemList.Enabled = movMode
        SetButtonEnable(btnAllView, movMode)
        SetButtonEnable(btnFlowChart, movMode)
        SetButtonEnable(btnStartFlowEditer, movMode)
        If movMode = False Then
            SetButtonEnable(btnAdd, movMode)
            SetButtonEnable(btnCopy, movMode)
            SetButtonEnable(btnPaste, movMode)
            SetButtonEnable(btnInsert, movMode)
            SetButtonEnable(btnDelete, movMode)
            SetButtonEnable(btnRename, movMode)
            SetButtonEnable(btnNewFolder, movMode)
            SetButtonEnable(btnSave, movMode)
            SetButtonEnable(btnLoad, movMode)
            SetButtonEnable(btnSearchUp, movMode)
            SetButtonEnable(btnSearchDown, movMode)
            SetButtonEnable(btnDisabled, movMode)
            btnMove.Icon = ImageListMoveEdit.Images(3)
        Else
            btnMove.Icon = ImageListMoveEdit.Images(1)
            SetButtonControl()
        End If
        movMode = Not movMode
    End Sub

    ''複数選択時の処理
    Private Sub DisableSelectedUnit(ByVal unitNo As Integer)
        Dim unitList As New List(Of Integer)
        Dim unit As Unit_Base
        If unitNo = -1 Then

            For Each no As Integer In selectedUnit

                unit = m_AllUnitList(no)
              
                ' Disabling an enabled camera image unit at position 0 only warns, and the toggle
                ' still happens.
                If isCameraImageUnit(unit.UnitNo) And unit.UnitNo = 0 And unit.UnitDisabled = 0 Then
                    Dim warnMsg As String
                    warnMsg = GetText("FlowWarnMsg1") + vbCrLf + GetText("FlowWarnMsg2")
                    ShowMsg(GetText("FlowWarnTitle"), warnMsg, BUTTON_TYPE.OKOnly, False)
                End If
                If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END Or _
                       unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED Or _
                       unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
                ElseIf IsUnitSelectedByParents(no) Then
                Else
                    unitList.Add(no)
                End If

            Next

        Else
            Dim selUnit As Unit_Base = m_AllUnitList(unitNo)
            If isCameraImageUnit(selUnit.UnitNo) And selUnit.UnitNo = 0 And selUnit.UnitDisabled = 0 Then
                Dim warnMsg As String
                warnMsg = GetText("FlowWarnMsg1") + vbCrLf + GetText("FlowWarnMsg2")
                ShowMsg(GetText("FlowWarnTitle"), warnMsg, BUTTON_TYPE.OKOnly, False)
            End If
            If selUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END Then
            ElseIf selUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED Then
            ElseIf selUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
            Else
                unitList.Add(unitNo)
            End If

        End If

        ' Shows FlowWarnMsg15 when every candidate was filtered out.
        If unitList.Count <= 0 Then
            Dim warnMsg As String
            warnMsg = GetText("FlowWarnMsg15")
            Dim ret As Integer
            ret = ShowMsg(GetText("FlowWarnTitle"), warnMsg, BUTTON_TYPE.OKOnly, False)
            Exit Sub
        End If
        ' After sorting, the new state is the opposite of the lowest candidate's state, and every
        ' candidate gets that same value. Example: unit 2 disabled and unit 5 enabled gives
        ' disableFlag 0, which enables both.
        unitList.Sort()

        If unitList.Count > 0 Then

            Dim disableFlag As Integer = 0

            If unitNo = -1 Then
                disableFlag = 1 - m_AllUnitList(unitList(0)).UnitDisabled
            Else
                disableFlag = 1 - m_AllUnitList(unitNo).UnitDisabled
            End If

            For i As Integer = 0 To unitList.Count - 1
                DisableUnitProc(unitList(i), disableFlag)
            Next
            If judgeFlg Then
                judgeFlg = False
            End If
            ' After the redraw, Selected is set again on every entry of selectedUnit before
            ' RefreshPanel paints.
            If UpdateFlow(False) = False Then Me.Close() : Exit Sub
            CheckMemoryRemain()
            SetButtonControl()
            For Each no As Integer In selectedUnit
                m_AllUnitList(no).Selected = True
            Next
            RefreshPanel()
        End If
    End Sub

    ''不活性ユニットの実行
    Private Sub DisableUnitProc(ByVal unitNo As Integer, ByVal disableFlag As Integer)
        ' Out-of-range numbers are ignored silently. If DisableUnit returns non-zero, an error is
        ' shown, but the local UnitDisabled is still set to disableFlag.
        If unitNo >= 0 And unitNo < GetUnitCount() Then
            
            If DisableUnit(unitNo, disableFlag) <> 0 Then
                Dim errMsg As String
                errMsg = GetText("FlowError12")
                ShowMsg(GetText("ErrorTitle"), errMsg, BUTTON_TYPE.OKOnly, False)
            End If
            m_AllUnitList(unitNo).UnitDisabled = disableFlag
        End If

    End Sub

    ''不活性であるかどうか
    ''戻り値が0のとき有効、0以外のとき無効
    Public Function GetDisableUnit(ByVal unitNo As Integer, ByVal displayFlag As Integer) As Integer
        ' With displayFlag 1, the unit and then its senior folders are checked up to level+1 times
        ' (level capped at 10), returning 1 as soon as any is disabled. Example: a level 2 unit
        ' checks itself, its folder and that folder's folder. With displayFlag 0 only the unit is
        ' checked. Any other flag, a TYPE_END unit or an out-of-range number returns 0.
        Dim ret As Integer = 0
        Dim level As Integer = 0
        '表示の階層可 のとき
        If displayFlag = 1 Then
            '存在するユニット内
            If unitNo >= 0 And unitNo < m_AllUnitList.Count Then
                'ユニットがEndMtask でない場合
                If m_AllUnitList(unitNo).UnitType <> Unit_Base.UNIT_TYPE.TYPE_END Then
                    level = m_AllUnitList(unitNo).UnitLevel
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
            '階層が1つ以上あるとき
            If level > 0 Then
                '階層が10より大きいとき: 10段にする
                If level > 10 Then
                    level = 10
                End If
                Dim no As Integer = unitNo
                For i As Integer = 0 To level
                    '関数の呼び出し結果をRetへ戻す
                    If GetDisableUnitSub(no) = 1 Then
                        ret = 1
                        Exit For
                    End If
                    ' parentFolder is a field outside this method, so after the walk it holds the
                    ' last unit visited.
                    parentFolder = m_AllUnitList(no)
                    no = parentFolder.SeniorFolderNo
                Next
            Else
                ret = GetDisableUnitSub(unitNo)
            End If
        ElseIf displayFlag = 0 Then
            ret = GetDisableUnitSub(unitNo)
        End If
        Return ret
    End Function

    ''不活性であるかどうか
    ''ユニットの不活性情報を得る
    Private Function GetDisableUnitSub(ByVal unitNo As Integer) As Integer
        ' Any non-zero value from GET_DISABLE_FLAG counts as disabled; only an exact 0 returns 0.
        Dim ret As Integer
        ret = 1

        If GetUnitInfo(unitNo, UnitInfoKind.GET_DISABLE_FLAG) = 0 Then
            ret = 0
        End If
        Return ret
    End Function

#End Region

#Region "コンストラクタ"

    Public Sub New()

        InitializeComponent()
       
        ' Outside Windows CE the form is resizable and clamped to the primary screen's working
        ' area. Example: a 1280x1024 design on a 1024x728 working area becomes 1024x728. On
        ' Windows CE it is borderless and sized to the full screen bounds.
        If Environment.OSVersion.Platform <> PlatformID.WinCE Then '.NET Framework

            Me.AutoScroll = True
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.MaximizeBox = True
            Me.ControlBox = True

            Dim screenWidth As Integer = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width
            Dim screenHeight As Integer = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height

            Dim formWidth As Integer = Me.Width
            Dim formHeight As Integer = Me.Height
            Me.Size = New System.Drawing.Size(Math.Min(formWidth, screenWidth), Math.Min(formHeight, screenHeight))

        Else

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.MaximizeBox = False
            Me.ControlBox = False

            Dim r As Rectangle = Screen.PrimaryScreen.Bounds
            Me.Height = r.Height
            Me.Width = r.Width

        End If

    End Sub

#End Region

#Region "イベント"

    Private Sub FlowViewerForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' keyControlShift is a form-level flag that stays True while Ctrl or Shift is held; KeyUp
        ' of either key clears it.
        If e.KeyCode = Keys.ControlKey Or e.KeyCode = Keys.ShiftKey Then
            keyControlShift = True
        End If
    End Sub

    Private Sub FlowViewerForm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.ControlKey Or e.KeyCode = Keys.ShiftKey Then
            keyControlShift = False
        End If
    End Sub

    Private Sub FlowViewerForm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' A negative Split_Width or Split_Height turns off resize tracking. Otherwise the view
        ' area size is copied from pbFlowView and the flow is laid out again.
        If Split_Width >= 0 AndAlso Split_Height >= 0 Then
            If resizeFlg Then
                Split_Width = pbFlowView.Width
                Split_Height = pbFlowView.Height
                ResetFlow()
            End If
        End If
    End Sub

    Private Sub FlowViewerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnStartFlowEditer_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnStartFlowEditer.Click
        ' The external flow editor is started from the path given by GetCoreRAPath(). Afterwards
        ' the flow is reloaded with UpdateFlow, unit 0 is selected, and the viewer controls are
        ' enabled again unless errInfo is set. A failed reload closes the form.
        Dim flowEditer As String = GetCoreRAPath() + "FZ-Flow.exe"
        'Flow Chartの起動
        FZ_FormBase.FZ_FormBase.Execute(flowEditer, "")

        If judgeFlg Then

            judgeFlg = False

        End If

        If UpdateFlow(False) Then
            SetSelectedUnitNo(0, True)
            If errInfo = False Then
                'ボタンコントロール
                SetButtonControl()
                tvwItemList.Enabled = True
                btnAllView.Enabled = True
                btnFlowChart.Enabled = True
                pbFlowView.Enabled = True

            End If
        Else

            Me.Close()

        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddNewUnit()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Copying needs a selection. -1 is passed instead of an index, unlike paste, rename and
        ' save, which pass the last selected unit.
        If selectedUnit.Count <= 0 Then
            ShowMsg(GetText("FlowWarnTitle"), GetText("FlowWarnMsg6"), BUTTON_TYPE.OKOnly, False)
            Exit Sub
        Else
            CopySelectedUnit(-1)
        End If
    End Sub

    Private Sub btnPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        If selectedUnit.Count = 0 Then
            PasteCopiedUnit(-1)
        Else
            PasteCopiedUnit(Common.GetLastItemOfList(selectedUnit))
        End If
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        InsertNewUnit()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Delete always passes -1, leaving the choice of units to DeletSelectedUnit.
        DeletSelectedUnit(-1)
    End Sub

    Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click
        If selectedUnit.Count = 0 Then
            RenameSelectedUnit(-1)
        Else
            RenameSelectedUnit(Common.GetLastItemOfList(selectedUnit))
        End If
    End Sub

    Private Sub btnNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewFolder.Click
        If selectedUnit.Count = 0 Then
            MakeNewFolderUnit(-1)
        Else
            MakeNewFolderUnit(Common.GetLastItemOfList(selectedUnit))
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If selectedUnit.Count = 0 Then
            SaveSelectedUnit(-1)
        Else
            SaveSelectedUnit(Common.GetLastItemOfList(selectedUnit))
        End If
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        ' With nothing selected, -1 reaches LoadUnitFromFile, which only shows FlowWarnMsg6.
        If selectedUnit.Count = 0 Then
            LoadUnitFromFile(-1)
        Else
            LoadUnitFromFile(Common.GetLastItemOfList(selectedUnit))
        End If
    End Sub

    Private Sub btnSearchUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchUp.Click
        SearchPrev()
    End Sub

    Private Sub btnSearchDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDown.Click
        SearchNext()
    End Sub

#End Region

End Class
