' Handles the flow editing form's unit list: loading a unit file into the flow, filling menu texts
' and the process-item tree, keeping the toolbar buttons in step with the current selection, and
' inserting, deleting, renaming, opening and bulk-copying units through the support library.
' Failures are reported by messages whose texts are read through OpenTextData("FZ-Flow") and
' GetText. SetupMenuLabel must run before SetupItemTree, because it creates the category root
' nodes that SetupItemTree finds by index. SetSelectedItemArray and SetSelectedItemArray2 fill the
' m_CopyItemArray and m_DragItemArray fields, which AddItemArray and AddItemArray2 then read and
' change.
Imports FZ_CustomControl.SharedClass
Imports FZ_PanDASupport

Partial Public Class FZ_FlowForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Lets the user pick a unit file and loads it at the selected unit number, then rebuilds the
    ''' flow. The unit number is read before the dialog opens, so the file goes to the unit that was
    ''' selected when the button was pressed.
    ''' </summary>
    Private Sub btnLoadUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadUnit.Click
        ' Only OutOfMemoryException is caught here; any other exception leaves the handler.
        Try
            'ユニット番号
            unitNo = UnitFlow1.SelectUnitNo
            Dim i As Integer = 1
            Dim retCode As Integer = 0
            Using explorerForm As New FZ_CustomControl.FileExplorer()
                OpenTextData("FZ-Flow")
                explorerForm.ModeOpen = True
                explorerForm.Filter = GetText("UnitFile")
                explorerForm.FilterIndex = 0
                explorerForm.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.UNIT)
                explorerForm.SelectedFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.USER)
                explorerForm.ExSupportFolder = New String() {"RAMDISK"}
                ' The full path is built even if the dialog is cancelled; the return value is
                ' checked below before the path is used.
                Me.checkRet = explorerForm.ShowDialog()
                Dim SelectedFolder As String = explorerForm.SelectedFolder
                Me.LoadFileName = FZ_SharedClass.SetTerminateBackslash(explorerForm.SelectedFolder) & explorerForm.SelectedFile

                If Me.checkRet = FileSaveForm.CONFIRM_RETURN.CANCEL Then
                    'ファイル選択をキャンセルして終了
                    Exit Sub
                End If
                ' The unit count is checked only after a file has been chosen, so an over-limit
                ' flow shows the error after the dialog has closed.
                If UnitFlow1.UnitCount > MaxUnitCount Then
                    '高確率で落ちる量なので読み込み中止
                    OpenTextData("FZ-Flow")
                    Dim title As String = GetText("FlowErrorTitle")
                    Dim msg As String = GetText("FlowError1") & vbCrLf & GetText("FlowError2")
                    ' The texts use ";" as a line break marker, so each one is turned into a CRLF
                    ' before display.
                    FZ_SharedClass.ShowMsg(title, msg.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK, False)
                    Exit Sub
                End If
                ' Loading at unit 0 while unit 0 is a camera image unit needs a Yes answer; any
                ' other answer stops the load.
                If (unitNo = 0 AndAlso isCameraImageUnit(unitNo)) Then

                    OpenTextData("FZ-Flow")
                    Dim title As String = GetText("FlowWarnTitle")
                    Dim msg As String = GetText("ProcessInsertLoadUnitMsg") & vbCrLf & vbCrLf & GetText("FlowWarnMsg1") & vbCrLf & GetText("FlowWarnMsg2") & vbCrLf & GetText("ConfirmMsg")
                    If (FZ_SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.YES_NO, False) <> DialogResult.Yes) Then
                        Exit Sub
                    End If
                End If
                ' FileLoadProcess2 runs under the progress form. On cancel, the flow is rebuilt from
                ' current data before leaving, because the loaded result is not shown.
                Using saveProcessFrm As New SaveProgressForm(AddressOf FileLoadProcess2, Nothing, i, 2)
                    If (saveProcessFrm.ShowDialog() = DialogResult.Cancel) Then
                        UnitFlow1.MakeUnitFlow()
                        Exit Sub
                    End If
                End Using

            End Using
            ' loadRet is a field that this method does not set; the flow is refreshed only when it
            ' is 0, and otherwise the method ends without rebuilding.
            If loadRet = 0 Then
                ' Redraw stays off while the flow is rebuilt and the loaded unit is selected and
                ' scrolled into view, so the list repaints once.
                UnitFlow1.RefreshEnabled = False    '再描画停止
                'TreeView設定
                UnitFlow1.MakeUnitFlow()
                UnitFlow1.UnitSelect(unitNo)
                UnitFlow1.EnsureVisible(unitNo)
                UnitFlow1.RefreshEnabled = True   '再描画再開

                ' Points the image window at the loaded unit with sub number 0 and clears
                ' PasteFlg, so Paste starts disabled after a load.
                ImageWindowS.unitNo = unitNo
                ImageWindowS.subNo = 0
                PasteFlg = False

                FZ_SharedClass.CheckMemoryRemain()
                'ボタンの設定
                SetButtonControl()

            End If
        Catch ex As OutOfMemoryException
            ExceptionOutOfMemory(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the dialog that moves all areas at once, maximized on Windows CE and modal in every
    ''' case.
    ''' </summary>
    Private Sub btnChangeAllFigureLocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeAllFigureLocate.Click
        Try
            Using form As New ChangeAllFigureLocateForm()

                If Environment.OSVersion.Platform = PlatformID.WinCE Then
                    form.WindowState = FormWindowState.Maximized
                End If
                form.ShowDialog()
            End Using
        Catch ex As OutOfMemoryException
            ExceptionOutOfMemory(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills every caption from the "FZ-Flow" texts and adds seven category root nodes to
    ''' tvwItemList. Their order sets their index: 0 measurement, 1 image input, 2 image change, 3
    ''' support, 4 branch, 5 output, 6 display. SetupItemTree uses that index as its processNo. The
    ''' nodes are appended each time, so a second call adds a second set.
    ''' </summary>
    Friend Sub SetupMenuLabel()
        OpenTextData("FZ-Flow")
        Me.Text = GetText("MenuTitle")
        btnAdd.Text = GetText("MenuAddBottom")
        btnInsert.Text = GetText("MenuInsert")
        btnProperty.Text = GetText("MenuProperty")
        btnDelete.Text = GetText("MenuDelete")
        btnCopy.Text = GetText("MenuCopy")
        btnPaste.Text = GetText("MenuPaste")
        btnMoveUp.Text = GetText("MenuMoveup")
        btnMoveDown.Text = GetText("MenuMovedown")
        btnRename.Text = GetText("MenuRename")
        btnUnitDisable.Text = GetText("MenuUnitDisable")
        btnHelp.Text = GetText("MenuHelp")
        btnClose.Text = GetText("MenuClose")
        btnSaveUnit.Text = GetText("SaveUnit")
        btnLoadUnit.Text = GetText("LoadUnit")
        'メニュー設定画面
        chkShowGuide.Text = GetText("MenuShowGuide")    'ガイドラインを表示
        chkSizeImgProc.Text = GetText("MenuSizeProc")   '画像処理サイズに合わせる
        chkSizeUnitlist.Text = GetText("MenuSizeUnitlist")   'ユニットリストに合わせる

        chkUseOtherScene.Text = GetText("MenuOtherScene") '別シーンを使用
        lblRefScene.Text = GetText("OtherSceneRef") '参照シーン

        'TreeView
        tvwItemList.Nodes.Add(GetText("KindMeasurement")) '計測
        tvwItemList.Nodes.Add(GetText("KindImageInput")) '画像入力
        tvwItemList.Nodes.Add(GetText("KindImageChange")) '画像変換
        tvwItemList.Nodes.Add(GetText("KindSupport")) 'サポート
        tvwItemList.Nodes.Add(GetText("KindBranch")) '条件分岐
        tvwItemList.Nodes.Add(GetText("KindOutput")) '出力
        tvwItemList.Nodes.Add(GetText("KindDisplay")) '表示
        chkSelCnt.Text = GetText("MenuMultiSelect") 'ユニット複数選択
        btnNewFolder.Text = GetText("MenuNewFolder") 'フォルダの新規作成
        btnChangeAllFigureLocate.Text = GetText("ShiftAllArea") '全てのエリアを一括移動

    End Sub

    ''' <summary>
    ''' Puts the unit flow into process-count mode with dragging on, builds it, and selects unit 0.
    ''' Errors are shown as the full exception text.
    ''' </summary>
    Friend Sub SetupUnitFlow()
        Try
            UnitFlow1.Mode = FZ_CustomControl.UnitFlowMode.ProcessCount
            UnitFlow1.ItemDragEnabled = True
            UnitFlow1.RefreshEnabled = False   '再描画停止
            'TreeView設定
            UnitFlow1.MakeUnitFlow()
            UnitFlow1.UnitSelect(0)
            UnitFlow1.EnsureVisible(0)
            UnitFlow1.RefreshEnabled = True   '再描画再開

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Adds the items of one category under root node processNo, which SetupMenuLabel must already
    ''' have created.
    ''' </summary>
    Friend Sub SetupItemTree(ByVal processNo As Integer)
        Dim procItem As FZ_PanDASupport.ProcItemIdent
        Dim treeNode As TreeNode
        Try
            '項目を初期化
            tvwItemList.Nodes(processNo).ImageIndex = m_ImageMax
            ' Each child node's ImageIndex is its ItemNo. The root node takes m_ImageMax, and
            ' SetButtonControl compares against that value to tell a category node from an item
            ' node.
            For Each procItem In manager.GetProcessItems(processNo)
                'Item
                treeNode = New TreeNode(procItem.ItemTitle)
                treeNode.ImageIndex = procItem.ItemNo
                tvwItemList.Nodes(processNo).Nodes.Add(treeNode)

            Next

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the Enabled state of each toolbar button from the selected unit, the multi-select
    ''' and other-scene checkboxes, the tree selection and PasteFlg. A unit number equal to
    ''' UnitCount is the end slot after the last unit; with 5 units (0 to 4), number 5 is that slot.
    ''' </summary>
    Friend Sub SetButtonControl()
        '選択されたユニット
        Dim unitFlowItem As FZ_CustomControl.UnitFlowItem
        Dim tunitcnt As Integer = UnitFlow1.UnitCount
        Dim tunitno As Integer = UnitFlow1.SelectUnitNo

        ' If no item exists for the selected number, only Add stays enabled and the method returns
        ' before the search, move, save and label updates.
        unitFlowItem = UnitFlow1.GetUnitFlowItem(tunitno)

        If unitFlowItem Is Nothing Then
            btnRename.Enabled = False       '名前変更
            btnMoveUp.Enabled = False       '移動(上)
            btnMoveDown.Enabled = False     '移動(下)
            btnCopy.Enabled = False
            btnPaste.Enabled = False
            btnDelete.Enabled = False
            btnInsert.Enabled = False       '挿入
            btnAdd.Enabled = True           '追加(最下位)
            btnProperty.Enabled = False     'スクリーンオープン
            btnNewFolder.Enabled = False      '新規フォルダ
            Exit Sub
        End If

        ' An empty default title marks the add-unit slot (see the check on the property button
        ' below). In single-select mode it enables Insert and New Folder and makes Paste follow
        ' PasteFlg.
        If (unitFlowItem.GetDefaultTitle = "" AndAlso chkSelCnt.Checked = False) Then
            btnInsert.Enabled = True '挿入
            btnNewFolder.Enabled = True '新規フォルダ

            btnPaste.Enabled = PasteFlg
        End If
        ' In single-select mode, each button is written only when its state differs, which gives
        ' the same result as a plain assignment.
        If (chkSelCnt.Checked = False) Then
            '複数選択でない場合

            '別シーンが有効でもユニットフローではコピペがあるので貼り付け判定は消さない
            If (chkUseOtherScene.Checked = True) Then
                btnInsert.Enabled = True '挿入
                btnAdd.Enabled = True '追加(最下位)
            Else
                ' Without other-scene mode, Insert and Add need an item node selected in
                ' tvwItemList; a category root node (ImageIndex m_ImageMax) or no selection
                ' disables them.
                If tvwItemList.SelectedNode Is Nothing OrElse tvwItemList.SelectedNode.ImageIndex = m_ImageMax Then
                    If (btnInsert.Enabled = True) Then btnInsert.Enabled = False '挿入
                    If (btnAdd.Enabled = True) Then btnAdd.Enabled = False '追加(最下位)

                Else
                    If (btnInsert.Enabled = False) Then btnInsert.Enabled = True '挿入
                    If (btnAdd.Enabled = False) Then btnAdd.Enabled = True '追加(最下位)

                End If
            End If
            Dim itemIdent As String = unitFlowItem.ItemIdent

            'スクリーンオープン,プロパティボタン

            If unitFlowItem.GetDefaultTitle <> "" Then        '「ユニットの追加ボタン」以外なら
                If (btnProperty.Enabled = False) Then btnProperty.Enabled = True 'スクリーンオープン
            Else
                If (btnProperty.Enabled = True) Then btnProperty.Enabled = False 'スクリーンオープン
            End If

            '名前変更
            If unitFlowItem.GetDefaultTitle <> "" And UnitFlow1.SelectItem.ItemIdent <> FOLDER_ED Then
                ' Rename needs a real unit whose ItemIdent is not FOLDER_ED.
                If (btnRename.Enabled = False) Then btnRename.Enabled = True '名前変更
            Else
                If (btnRename.Enabled = True) Then btnRename.Enabled = False '名前変更
            End If

            '移動(上)
            If (tunitno <> tunitcnt) And (tunitno <> 0) Then
                ' Move up is disabled for unit 0 and for the end slot; with 5 units it is enabled
                ' for units 1 to 4.
                If (btnMoveUp.Enabled = False) Then btnMoveUp.Enabled = True '移動(上)
            Else
                If (btnMoveUp.Enabled = True) Then btnMoveUp.Enabled = False '移動(上)
            End If

            '移動(下)
            If (((unitFlowItem.last_unitno < tunitcnt - 1))) Then
                ' Move down compares the item's last_unitno, not the selected number, with
                ' UnitCount - 1. Example: with 5 units, an item whose last_unitno is 4 has nothing
                ' below it, since 4 < 4 is false.
                If (btnMoveDown.Enabled = False) Then btnMoveDown.Enabled = True '移動(下)
            Else
                If (btnMoveDown.Enabled = True) Then btnMoveDown.Enabled = False
            End If
            If (btnNewFolder.Enabled = False) Then btnNewFolder.Enabled = True '新規フォルダ
        Else
            '複数選択

            btnInsert.Enabled = False '挿入
            btnAdd.Enabled = False '追加(最下位)
            btnProperty.Enabled = False     'スクリーンオープン
            btnRename.Enabled = False
            btnMoveUp.Enabled = False '移動(上)
            btnMoveDown.Enabled = False '移動(下)
            btnNewFolder.Enabled = False      '新規フォルダ
            btnSaveUnit.Enabled = False      '保存
        End If


        ' Search up and down need an item node in the tree and are disabled in other-scene mode,
        ' whether or not multi-select is on.
        If tvwItemList.SelectedNode Is Nothing OrElse tvwItemList.SelectedNode.ImageIndex = m_ImageMax OrElse _
            chkUseOtherScene.Checked Then
            '計測・処理項目で無い、または他シーンを参照の場合
            If (btnSearchUp.Enabled = True) Then btnSearchUp.Enabled = False
            If (btnSearchDown.Enabled = True) Then btnSearchDown.Enabled = False
        Else
            If (btnSearchUp.Enabled = False) Then btnSearchUp.Enabled = True
            If (btnSearchDown.Enabled = False) Then btnSearchDown.Enabled = True
        End If

        '移動(上の項目)
        If (tunitno <> 0) Then
            If (btnTop.Enabled = False) Then btnTop.Enabled = True
            If (btnUp.Enabled = False) Then btnUp.Enabled = True
        Else
            If (btnTop.Enabled = True) Then btnTop.Enabled = False
            If (btnUp.Enabled = True) Then btnUp.Enabled = False
        End If

        '移動(下の項目)
        If (tunitno <> tunitcnt) Then
            If (btnBottom.Enabled = False) Then btnBottom.Enabled = True
            If btnDown.Enabled = False Then btnDown.Enabled = True
        Else
            If (btnBottom.Enabled = True) Then btnBottom.Enabled = False
            If btnDown.Enabled = True Then btnDown.Enabled = False
        End If

        ' Delete, Copy and Save need a real unit: Index not -1 and not the end slot. Save also
        ' needs multi-select off.
        If (unitFlowItem.Index <> -1) And (tunitno <> tunitcnt) Then
            '削除
            If (btnDelete.Enabled = False) Then btnDelete.Enabled = True
        Else
            If (btnDelete.Enabled = True) Then btnDelete.Enabled = False
        End If

        If (unitFlowItem.Index <> -1) And (tunitno <> tunitcnt) Then
            'コピー
            If (btnCopy.Enabled = False) Then btnCopy.Enabled = True

        Else
            If (btnCopy.Enabled = True) Then btnCopy.Enabled = False

        End If
        'ペースト
        If Not PasteFlg Then
            ' Paste is reset here from PasteFlg alone, so this decides Paste whatever was set
            ' above.
            If (btnPaste.Enabled = True) Then btnPaste.Enabled = False
        Else
            If Not (btnPaste.Enabled = True) Then btnPaste.Enabled = True
        End If

        ' Multi-select mode already disabled Save above; the chkSelCnt test keeps it disabled
        ' here.
        If (unitFlowItem.Index <> -1) And (tunitno <> tunitcnt) And chkSelCnt.Checked = False Then
            'ユニットの保存
            If (btnSaveUnit.Enabled = False) Then btnSaveUnit.Enabled = True

        Else
            If (btnSaveUnit.Enabled = True) Then btnSaveUnit.Enabled = False

        End If

        'ユニット名の表示
        If unitFlowItem.Index <> -1 Then
            Dim unitFlowItem2 As FZ_CustomControl.UnitFlowItem
            unitFlowItem2 = UnitFlow1.GetUnitFlowItem(tunitno)
            If unitFlowItem2 Is Nothing Then
                lblUnitName.Text = ""
            Else
                lblUnitName.Text = tunitno.ToString & "." & unitFlowItem2.Text
            End If
        Else
            lblUnitName.Text = ""
        End If

        ' Disable Unit follows Delete, so it is enabled under the same conditions.
        btnUnitDisable.Enabled = btnDelete.Enabled
    End Sub

    ''' <summary>
    ''' Inserts a unit with identifier SelectItemIdent at UnitNo and returns True only if the
    ''' unit-count limit, the camera-unit warning and InsertUnit all pass. Any exception shows the
    ''' generic error and returns False.
    ''' </summary>
    Friend Function InsertItem(ByVal UnitNo As Integer, ByVal SelectItemIdent As String) As Boolean

        Dim errCode As Integer
        Dim Msg As String
        Dim title As String
        Try
            If (UnitFlow1.UnitCount > MaxUnitCount) Then
                'データが多すぎて高確率で落ちるため追加中止
                OpenTextData("FZ-Flow")
                title = GetText("FlowErrorTitle")
                Msg = GetText("FlowError1") & vbCrLf & GetText("FlowError2")
                FZ_SharedClass.ShowMsg(title, Msg.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK, False)
                InsertItem = False
                Exit Function
            End If
            'インサートしようとしている位置が0でカメラ系の処理の場合
            If (UnitNo = 0 AndAlso isCameraImageUnit(0)) Then
                ' Only an insert at position 0 while unit 0 is a camera image unit reaches this
                ' confirmation. The texts come from text data loaded earlier, since this branch
                ' does not call OpenTextData.
                Dim result As DialogResult
                Dim title2 As String = GetText("FlowWarnTitle")


                Dim msg2 As String = vbCrLf & vbCrLf & GetText("FlowWarnMsg1") & _
                                    vbCrLf & GetText("FlowWarnMsg2") & vbCrLf & GetText("ConfirmMsg")
                ' The first line of the message depends on the case: "Folder" inserts a new
                ' folder, a visible UnitFlow2 means a unit inserted from the other scene, and
                ' anything else is a plain unit insert.
                If SelectItemIdent = "Folder" Then
                    msg2 = GetText("ProcessNewFolderMsg") & msg2
                ElseIf UnitFlow2.Visible Then 'ユニット間追加なら
                    msg2 = GetText("ProcessInsertOtherSceneUnitMsg") & msg2
                Else
                    msg2 = GetText("ProcessInsertUnitMsg") & msg2
                End If
                result = FZ_SharedClass.ShowMsg(title2, msg2, ConfirmForm.BUTTON_TYPE.YES_NO, False)
                If result <> DialogResult.Yes Then
                    InsertItem = False
                    Exit Function
                End If
            End If

            ' Any nonzero code from InsertUnit shows the same error as the unit-count limit.
            errCode = InsertUnit(UnitNo, SelectItemIdent)

            If errCode <> 0 Then
                OpenTextData("FZ-Flow")
                title = GetText("FlowErrorTitle")
                Msg = GetText("FlowError1") & vbCrLf & GetText("FlowError2")
                FZ_SharedClass.ShowMsg(title, Msg.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK, False)
                InsertItem = False
                Exit Function
            End If
        Catch ex As Exception
            ShowMsgExceptionErr()
            InsertItem = False
            Exit Function
        End Try
        ' Reached only when no earlier branch has exited.
        InsertItem = True
    End Function

    ''' <summary>
    ''' Deletes unit UnitNo from the data, and only if that works removes UnitFlow1's selected item
    ''' from the view. The caller must have that item selected, or the view and the data will no
    ''' longer match.
    ''' </summary>
    Friend Sub RemoveItem(ByVal UnitNo As Integer)
        Dim errCode As Integer
        Try
            errCode = DeleteUnit(UnitNo)
            If (errCode = 0) Then
                'ItemTreeからの削除
                UnitFlow1.SelectItem.Remove()
            Else
                OpenTextData("FZ-Flow")
                Dim title As String = GetText("FlowErrorTitle")
                Dim msg As String = GetText("FlowError3")
                FZ_SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            End If
        Catch ex As Exception
            ShowMsgExceptionErr()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Writes unitName into the "unitTitle" field of the unit. On failure only a message is shown;
    ''' the displayed name is not changed here.
    ''' </summary>
    Friend Sub UnitRename(ByVal unitName As String, ByVal unitNo As Integer)
        Dim errCode As Integer
        Try
            'unit_titleの書き換え
            errCode = SetUnitData(unitNo, "unitTitle", unitName)
            If (errCode <> 0) Then
                '失敗
                OpenTextData("FZ-Flow")
                Dim title As String = GetText("FlowErrorTitle")
                Dim msg As String = GetText("FlowError4")
                FZ_SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            End If
        Catch ex As Exception
            ShowMsgExceptionErr()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Opens the settings screen of a unit; -1 means no unit was selected and gives a warning.
    ''' </summary>
    Friend Sub OpenProcItem(ByVal Unitno As Integer)
        Dim errCode As Integer

        Try
            If Unitno = -1 Then
                OpenTextData("FZ-Flow")
                Dim title As String = GetText("FlowErrorTitle")
                Dim msg As String = GetText("FlowWarnMsg6")
                FZ_SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If
            ' When isOpenCameraSettings returns False the method stops without a message.
            If Not FZ_SharedClass.isOpenCameraSettings(Unitno) Then Exit Sub

            ' Opens the unit's screen with 0 as the second argument; a nonzero result shows the
            ' screen-open error.
            errCode = SetupUnit(Unitno, 0)
            If errCode <> 0 Then
                FZ_CustomControl.SharedClass.ShowMsgScreenOpenErr()
            End If
        Catch ex As Exception
            ShowMsgExceptionErr()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns True unless multi-select is on and the selected items are not all at the same Level.
    ''' With one item or none it returns True.
    ''' </summary>
    Private Function ChkSelectedItemArray() As Boolean
        Dim i As Integer
        Dim tDragItem As FZ_CustomControl.UnitFlowItem
        Dim iLvl As Integer

        If (chkSelCnt.Checked = False) Then
            ChkSelectedItemArray = True
            Exit Function
        End If

        Dim selCount As Integer = UnitFlow1.SelectedItemArray.Count
        If selCount <= 1 Then
            ChkSelectedItemArray = True
            Exit Function
        End If

        tDragItem = UnitFlow1.SelectedItemArray(0)

        ' All levels are compared with the first item's level; for example levels 1, 1, 2 return
        ' False at the third item.
        iLvl = tDragItem.Level

        For i = 1 To selCount - 1
            tDragItem = UnitFlow1.SelectedItemArray(i)

            If tDragItem.Level <> iLvl Then
                ChkSelectedItemArray = False
                Exit Function
            End If
        Next i
        ChkSelectedItemArray = True
    End Function

    Private Sub SetSelectedItemArray()
        Dim i As Integer
        Dim tDragItem As FZ_CustomControl.UnitFlowItem

        m_CopyItemCount = UnitFlow1.SelectedItemArray.Count
        ' ReDim to Count - 1 gives an empty array when nothing is selected, and the loop then does
        ' not run.
        ReDim m_CopyItemArray(m_CopyItemCount - 1)

        For i = 0 To m_CopyItemCount - 1
            tDragItem = UnitFlow1.SelectedItemArray(i)
            m_CopyItemArray(i) = tDragItem.UnitNo
        Next i

    End Sub

    ''' <summary>
    ''' Does the same as SetSelectedItemArray for UnitFlow2's selection, filling m_DragItemArray and
    ''' m_DragItemCount.
    ''' </summary>
    Private Sub SetSelectedItemArray2()
        Dim i As Integer
        Dim tDragItem As FZ_CustomControl.UnitFlowItem

        m_DragItemCount = UnitFlow2.SelectedItemArray.Count
        ReDim m_DragItemArray(m_DragItemCount - 1)

        For i = 0 To m_DragItemCount - 1
            tDragItem = UnitFlow2.SelectedItemArray(i)
            m_DragItemArray(i) = tDragItem.UnitNo
        Next i
    End Sub

    ''' <summary>
    ''' Copies every unit in m_CopyItemArray to m_Dest, keeping their order, and returns False at
    ''' the first failed copy. Copies already made stay in place.
    ''' </summary>
    Private Function AddItemArray(ByVal m_Dest As Integer) As Boolean
        Dim retCnt As Integer
        Dim i As Integer
        Dim j As Integer

        ' Going from last to first, each copy goes in at m_Dest ahead of the one before it, so the
        ' source order is kept.
        For i = m_CopyItemCount - 1 To 0 Step -1
            'コピー
            retCnt = CopyUnitFolder(m_CopyItemArray(i), m_Dest)
            If (retCnt < 1) Then
                AddItemArray = False
                Exit Function
            End If
            '追加された分を足しこむ
            For j = 0 To m_CopyItemCount - 1
                ' Each copy moves every unit at or after m_Dest down by retCnt, so stored source
                ' numbers in that range are shifted to match. Example: sources [2, 5], dest 3, one
                ' unit each: copying 5 gives [2, 6], then copying 2 gives [2, 7].
                If (m_CopyItemArray(j) >= m_Dest) Then
                    m_CopyItemArray(j) = m_CopyItemArray(j) + retCnt
                End If
            Next j
        Next i

        AddItemArray = True
    End Function

    ''' <summary>
    ''' Copies the units in m_DragItemArray to m_Dest in reverse order with CopyUnitFolder2. It uses
    ''' the stored numbers unchanged and stops with False at the first result below 1.
    ''' </summary>
    Private Function AddItemArray2(ByVal m_Dest As Integer) As Boolean
        Dim retCnt As Integer
        Dim i As Integer

        For i = m_DragItemCount - 1 To 0 Step -1

            'コピー
            retCnt = CopyUnitFolder2(m_DragItemArray(i), m_Dest)
            If (retCnt < 1) Then
                AddItemArray2 = False
                Exit Function
            End If
        Next i

        AddItemArray2 = True

    End Function

    ''' <summary>
    ''' Copies one unit or folder from m_SrcNo to m_DestNo and returns how many units the copy
    ''' added, or 0 if CopyUnit fails.
    ''' </summary>
    Private Function CopyUnitFolder(ByVal m_SrcNo As Integer, ByVal m_DestNo As Integer) As Integer
        Dim errCode As Integer
        Dim retCnt As Double

        CopyUnitFolder = 0

        ' For a non-negative UNIT_NEXT_NO result the count is that value - m_SrcNo + 1; for
        ' example source 4 and result 6 give 3. A negative result counts as 1 unit.
        retCnt = GetUnitInfo(m_SrcNo, UnitInfoKind.UNIT_NEXT_NO)
        If retCnt >= 0 Then
            retCnt = retCnt - m_SrcNo + 1
        Else
            retCnt = 1
        End If

        errCode = CopyUnit(m_SrcNo, m_DestNo, 1)
        If errCode <> 0 Then
            Exit Function
        End If

        ' retCnt is held as a Double and converted to Integer only for the return value.
        CopyUnitFolder = CInt(retCnt)

    End Function

End Class
