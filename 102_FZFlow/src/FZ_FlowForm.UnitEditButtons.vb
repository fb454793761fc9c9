' Handles the button and mouse events that edit a scene's unit flow: moving the selection,
' inserting or appending units from the item tree (tvwItemList) or from the second flow view
' (UnitFlow2), creating folders, opening unit settings, moving and renaming units, and saving one
' unit to a .unt file. Most handlers read UnitFlow1.SelectUnitNo, where -1 means no selection, and
' apply the change through form methods such as InsertItem, AddItemArray2, MoveUnit or UnitRename.
' They then rebuild the view with MakeUnitFlow and reselect and scroll to the affected unit while
' RefreshEnabled is False, so the control redraws once. They finish by calling SetButtonControl
' and usually clearing PasteFlg. Before each message box, OpenTextData("FZ-Flow") runs so that
' GetText resolves the message keys in that text set.
Imports FZ_FormBase
Imports FZ_PanDASupport
Imports FZ_CustomControl
Imports FZ_PanDAForm

Partial Public Class FZ_FlowForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Moves the selection one unit up. With no selection it selects unit 0 instead, and
    ''' select_unit keeps its initial 0, so the view scrolls to the top.
    ''' </summary>
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Dim select_unit As Integer = 0
        Dim moveup As Integer

        UnitFlow1.RefreshEnabled = False
        select_unit = 0
        If UnitFlow1.SelectUnitNo = -1 Then
            UnitFlow1.UnitSelect(0)
        Else
            ' TryUnitSelect returns the unit it actually selected, which may differ from moveup.
            ' For example, with unit 0 selected, moveup is -1, and scrolling follows the returned
            ' value rather than the requested one.
            moveup = UnitFlow1.SelectUnitNo - 1
            select_unit = UnitFlow1.TryUnitSelect(moveup, SelectType.Select)
        End If
        UnitFlow1.EnsureVisible(select_unit)
        UnitFlow1.RefreshEnabled = True
        Call SetButtonControl()
    End Sub

    ''' <summary>
    ''' Moves the selection one unit down. Unlike btnUp, it needs an existing selection and shows
    ''' FlowWarnMsg6 when there is none.
    ''' </summary>
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Dim moveup As Integer
        Dim select_unit As Integer

        If UnitFlow1.SelectUnitNo = -1 Then
            OpenTextData("FZ-Flow")
            FZ_SharedClass.ShowMsg(GetText("FlowErrorTitle"), GetText("FlowWarnMsg6"), ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        UnitFlow1.RefreshEnabled = False
        moveup = UnitFlow1.SelectUnitNo + 1
        select_unit = UnitFlow1.TryUnitSelect(moveup, SelectType.Down)
        UnitFlow1.EnsureVisible(select_unit)
        UnitFlow1.RefreshEnabled = True

        Call SetButtonControl()
    End Sub

    ''' <summary>
    ''' Inserts new units at the selected position. The source is the drag items gathered from
    ''' UnitFlow2 when that view is visible, otherwise the process item selected in tvwItemList.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Try
            Dim insert_unit As Integer = 0
            Dim now_unit As Integer

            ' The limit check passes while UnitCount equals MaxUnitCount. The message joins
            ' FlowError1 and FlowError2, and each ';' in the text becomes a line break.
            If UnitFlow1.UnitCount > MaxUnitCount Then
                OpenTextData("FZ-Flow")
                Dim caption As String = GetText("FlowErrorTitle")
                Dim msg As String = GetText("FlowError1")
                msg &= vbCrLf & GetText("FlowError2")
                FZ_SharedClass.ShowMsg(caption, msg.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If

            If UnitFlow2.Visible Then
                ' Calls the UnitFlow2 mouse-down handler directly, with no event args, to gather
                ' the units to copy. m_DragItemCount afterwards tells whether anything was picked.
                UnitFlow2_MouseDown(UnitFlow2, Nothing)
                insert_unit = UnitFlow1.SelectUnitNo
                If m_DragItemCount <= 0 Then
                    OpenTextData("FZ-Flow")
                    FZ_SharedClass.ShowMsg(GetText("FlowErrorTitle"), GetText("FlowWarnMsg6"), ConfirmForm.BUTTON_TYPE.OK, False)
                    Exit Sub
                End If
                ' Inserting at position 0 puts the new units ahead of unit 0 when unit 0 is a
                ' camera image unit, so the user must confirm. Any result other than
                ' DialogResult.OK cancels the insert.
                If insert_unit = 0 And isCameraImageUnit(0) Then
                    OpenTextData("FZ-Flow")
                    Dim caption As String = GetText("FlowWarnTitle")
                    Dim msg As String = GetText("ProcessInsertOtherSceneUnitMsg") & vbCrLf & vbCrLf
                    msg &= GetText("FlowWarnMsg1") & vbCrLf
                    msg &= GetText("FlowWarnMsg2") & vbCrLf
                    msg &= GetText("ConfirmMsg")
                    Dim ret As Windows.Forms.DialogResult = FZ_SharedClass.ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.YesNo, False)
                    If ret <> Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If
                End If
                UnitFlow1.RefreshEnabled = False
                ' Drawing was disabled just above, so this failure path must turn RefreshEnabled
                ' back on before it exits.
                If AddItemArray2(insert_unit) = False Then
                    OpenTextData("FZ-Flow")
                    Dim caption As String = GetText("FlowErrorTitle")
                    Dim msg As String = GetText("FlowError1")
                    msg &= vbCrLf & GetText("FlowError2")
                    FZ_SharedClass.ShowMsg(caption, msg.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK, False)
                    UnitFlow1.RefreshEnabled = True
                    Exit Sub
                End If
                OpenTextData("FZ-Flow")
                FZ_SharedClass.ShowMsg(GetText("FlowWarnTitle"), GetText("FlowWarnMsg9"), ConfirmForm.BUTTON_TYPE.OK, False)
            Else
                ' A negative ImageIndex on the selected node inserts nothing. The refresh below
                ' still runs, with insert_unit left at 0.
                If tvwItemList.SelectedNode.ImageIndex >= 0 Then
                    insert_unit = UnitFlow1.SelectUnitNo
                    ' The node's ImageIndex is used as the key into manager to find the
                    ' ProcItemIdent whose ItemIdent names the unit to create.
                    Dim text As ProcItemIdent = manager.GetItem(tvwItemList.SelectedNode.ImageIndex)
                    If insert_unit = -1 Then
                        OpenTextData("FZ-Flow")
                        FZ_SharedClass.ShowMsg(GetText("FlowErrorTitle"), GetText("FlowWarnMsg6"), ConfirmForm.BUTTON_TYPE.OK, False)
                        Exit Sub
                    End If
                    ' On failure, InsertItem's own handling is relied on, and this handler shows
                    ' no further message.
                    If InsertItem(insert_unit, text.ItemIdent) = False Then
                        Exit Sub
                    End If
                End If
            End If

            UnitFlow1.RefreshEnabled = False
            ' MakeUnitFlow rebuilds the items, so the new unit at insert_unit is selected and
            ' scrolled to afterwards. The image window is then pointed at the same unit, sub
            ' number 0.
            UnitFlow1.MakeUnitFlow()
            UnitFlow1.UnitSelect(insert_unit)
            UnitFlow1.EnsureVisible(insert_unit)
            UnitFlow1.RefreshEnabled = True
            FZ_SharedClass.CheckMemoryRemain()
            ImageWindowS.unitNo = insert_unit
            ImageWindowS.subNo = 0
            PasteFlg = False
            Call SetButtonControl()

        Catch er As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(er)
        End Try
    End Sub

    ''' <summary>
    ''' Appends new units after the last one. insert_unit is UnitCount, the index one past the end,
    ''' and the same two sources and limit check are used as in btnInsert.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim insert_unit As Integer = 0
            Dim now_unit As Integer

            If UnitFlow1.UnitCount > MaxUnitCount Then
                OpenTextData("FZ-Flow")
                Dim caption As String = GetText("FlowErrorTitle")
                Dim msg As String = GetText("FlowError1")
                msg &= vbCrLf & GetText("FlowError2")
                FZ_SharedClass.ShowMsg(caption, msg.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If

            If UnitFlow2.Visible Then
                UnitFlow2_MouseDown(UnitFlow2, Nothing)
                ' Appending never lands at position 0 while units exist, so no camera image unit
                ' confirmation is needed, unlike in btnInsert.
                insert_unit = UnitFlow1.UnitCount
                If m_DragItemCount <= 0 Then
                    OpenTextData("FZ-Flow")
                    FZ_SharedClass.ShowMsg(GetText("FlowErrorTitle"), GetText("FlowWarnMsg6"), ConfirmForm.BUTTON_TYPE.OK, False)
                    Exit Sub
                End If

                UnitFlow1.RefreshEnabled = False
                If AddItemArray2(insert_unit) = False Then
                    OpenTextData("FZ-Flow")
                    Dim caption As String = GetText("FlowErrorTitle")
                    Dim msg As String = GetText("FlowError1")
                    msg &= vbCrLf & GetText("FlowError2")
                    FZ_SharedClass.ShowMsg(caption, msg.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK, False)
                    UnitFlow1.RefreshEnabled = True
                    Exit Sub
                End If
                OpenTextData("FZ-Flow")
                FZ_SharedClass.ShowMsg(GetText("FlowWarnTitle"), GetText("FlowWarnMsg9"), ConfirmForm.BUTTON_TYPE.OK, False)
            Else
                If tvwItemList.SelectedNode.ImageIndex >= 0 Then
                    insert_unit = UnitFlow1.UnitCount
                    Dim text As ProcItemIdent = manager.GetItem(tvwItemList.SelectedNode.ImageIndex)
                    If InsertItem(insert_unit, text.ItemIdent) = False Then
                        Exit Sub
                    End If
                End If
            End If

            UnitFlow1.RefreshEnabled = False
            UnitFlow1.MakeUnitFlow()
            ' The last unit is reread from the rebuilt flow. For example, 5 units plus 2 copied
            ' from UnitFlow2 give UnitCount 7, so unit 6 is selected and shown. This covers drag
            ' copies that add more than one unit.
            now_unit = UnitFlow1.UnitCount
            UnitFlow1.UnitSelect(now_unit - 1)
            UnitFlow1.EnsureVisible(now_unit - 1)
            UnitFlow1.RefreshEnabled = True
            FZ_SharedClass.CheckMemoryRemain()
            ImageWindowS.unitNo = now_unit - 1
            ImageWindowS.subNo = 0
            PasteFlg = False
            Call SetButtonControl()

        Catch er As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(er)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a unit with the ident "Folder" at the selected position. With no selection it exits
    ''' silently, without a message.
    ''' </summary>
    Private Sub btnMakeFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewFolder.Click
        Try
            Dim insert_unit As Integer

            insert_unit = UnitFlow1.SelectUnitNo
            If insert_unit < 0 Then
                Exit Sub
            End If
            If InsertItem(insert_unit, "Folder") = False Then
                Exit Sub
            End If

            UnitFlow1.RefreshEnabled = False
            UnitFlow1.MakeUnitFlow()
            ' The new folder is selected so it can be expanded. The selection then moves to
            ' insert_unit + 1, and scrolling uses whatever SelectUnitNo reports after that move.
            UnitFlow1.UnitSelect(insert_unit)
            UnitFlow1.SelectItem.Expand()
            UnitFlow1.UnitSelect(insert_unit + 1)
            UnitFlow1.EnsureVisible(UnitFlow1.SelectUnitNo)
            UnitFlow1.RefreshEnabled = True
            PasteFlg = False
            Call SetButtonControl()
            FZ_SharedClass.CheckMemoryRemain()

        Catch er As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(er)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the settings of the selected unit. The flow is rebuilt afterwards so changes made in
    ''' the settings show up in the list.
    ''' </summary>
    Private Sub btnProperty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProperty.Click
        Try
            Dim temp_unit As Integer

            temp_unit = UnitFlow1.SelectUnitNo
            If temp_unit = -1 Then
                OpenTextData("FZ-Flow")
                FZ_SharedClass.ShowMsg(GetText("FlowErrorTitle"), GetText("FlowWarnMsg6"), ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If

            UnitFlow1.RefreshEnabled = False
            UnitFlow1.EnsureVisible(temp_unit)
            UnitFlow1.RefreshEnabled = True
            ' The unit is read again from SelectUnitNo rather than temp_unit. The two match here,
            ' because only EnsureVisible ran in between.
            OpenProcItem(UnitFlow1.SelectUnitNo)
            PasteFlg = False
            Call SetButtonControl()

            UnitFlow1.RefreshEnabled = False
            UnitFlow1.MakeUnitFlow()
            ' MakeUnitFlow rebuilds the items and may drop the selection, so temp_unit is selected
            ' again.
            UnitFlow1.UnitSelect(temp_unit)
            UnitFlow1.RefreshEnabled = True

        Catch er As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(er)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking an item's own button opens that unit's settings directly from item.UnitNo. It needs
    ''' no selection check and, unlike btnProperty, does not rebuild the flow.
    ''' </summary>
    Private Sub UnitFlow1_ItemButtonClick(ByVal item As FZ_CustomControl.UnitFlowItem) Handles UnitFlow1.ItemButtonClick
        Try
            OpenProcItem(item.UnitNo)
            PasteFlg = False
            FZ_SharedClass.CheckMemoryRemain()
            Call SetButtonControl()
        Catch er As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(er)
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the selected unit with the one above it through MoveUnit. A nonzero return is treated
    ''' as failure and reported with FlowError5.
    ''' </summary>
    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        Try
            Dim from_unit As Integer

            from_unit = UnitFlow1.SelectUnitNo
            If from_unit = -1 Then
                OpenTextData("FZ-Flow")
                FZ_SharedClass.ShowMsg(GetText("FlowErrorTitle"), GetText("FlowWarnMsg6"), ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If
            ' Confirmation is needed when the move target is position 0 and unit 0 is a camera
            ' image unit. For example, from_unit 1 would go above that unit.
            If from_unit - 1 = 0 And isCameraImageUnit(0) Then
                OpenTextData("FZ-Flow")
                Dim caption As String = GetText("FlowWarnTitle")
                Dim msg As String = GetText("ProcessMoveupMsg") & vbCrLf & vbCrLf
                msg &= GetText("FlowWarnMsg1") & vbCrLf
                msg &= GetText("FlowWarnMsg2") & vbCrLf
                msg &= GetText("ConfirmMsg")
                Dim ret As Windows.Forms.DialogResult = FZ_SharedClass.ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.YesNo, False)
                If ret <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

            If MoveUnit(from_unit, from_unit - 1) <> 0 Then
                OpenTextData("FZ-Flow")
                Dim caption As String = GetText("FlowErrorTitle")
                Dim msg As String = GetText("FlowError5")
                FZ_SharedClass.ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If

            UnitFlow1.RefreshEnabled = False
            UnitFlow1.MakeUnitFlow()
            UnitFlow1.UnitSelect(from_unit - 1)
            ' A Level above 0 means the moved unit sits inside a folder, so its parent is expanded
            ' to keep it visible.
            If UnitFlow1.SelectItem.Level > 0 Then
                UnitFlow1.SelectItem.Parent.Expand()
            End If
            ' Scrolls using the UnitNo of the item actually selected after the rebuild.
            UnitFlow1.EnsureVisible(UnitFlow1.SelectItem.UnitNo)
            UnitFlow1.RefreshEnabled = True
            PasteFlg = False
            Call SetButtonControl()

        Catch er As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(er)

        Catch ex As Exception
            ' Any other exception, including one from MoveUnit or the view rebuild, only shows the
            ' generic error message.
            ShowMsgExceptionErr()
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the selected unit with the one below it. It mirrors btnMoveUp, with the target at
    ''' from_unit + 1.
    ''' </summary>
    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        Try
            Dim from_unit As Integer

            from_unit = UnitFlow1.SelectUnitNo
            If from_unit = -1 Then
                OpenTextData("FZ-Flow")
                FZ_SharedClass.ShowMsg(GetText("FlowErrorTitle"), GetText("FlowWarnMsg6"), ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If
            ' Here the confirmation applies when the unit being moved is unit 0 itself, a camera
            ' image unit, because it would lose first place.
            If from_unit = 0 And isCameraImageUnit(0) Then
                OpenTextData("FZ-Flow")
                Dim caption As String = GetText("FlowWarnTitle")
                Dim msg As String = GetText("ProcessMovedownMsg") & vbCrLf & vbCrLf
                msg &= GetText("FlowWarnMsg1") & vbCrLf
                msg &= GetText("FlowWarnMsg2") & vbCrLf
                msg &= GetText("ConfirmMsg")
                Dim ret As Windows.Forms.DialogResult = FZ_SharedClass.ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.YesNo, False)
                If ret <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If


            If MoveUnit(from_unit, from_unit + 1) <> 0 Then
                OpenTextData("FZ-Flow")
                Dim caption As String = GetText("FlowErrorTitle")
                Dim msg As String = GetText("FlowError5")
                FZ_SharedClass.ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If

            UnitFlow1.RefreshEnabled = False
            UnitFlow1.MakeUnitFlow()
            UnitFlow1.UnitSelect(from_unit + 1)
            If UnitFlow1.SelectItem.Level > 0 Then
                UnitFlow1.SelectItem.Parent.Expand()
            End If
            UnitFlow1.EnsureVisible(UnitFlow1.SelectItem.UnitNo)
            UnitFlow1.RefreshEnabled = True
            PasteFlg = False
            Call SetButtonControl()

        Catch er As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(er)

        Catch ex As Exception
            ShowMsgExceptionErr()
        End Try
    End Sub

    ''' <summary>
    ''' Renames the selected unit through UnitRenameForm. Source and Destination are both loaded
    ''' from the unit's "unitTitle" data before the dialog opens.
    ''' </summary>
    Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click
        Try
            Dim temp_unit As Integer
            temp_unit = UnitFlow1.SelectUnitNo
            If temp_unit = -1 Then
                OpenTextData("FZ-Flow")
                FZ_SharedClass.ShowMsg(GetText("FlowErrorTitle"), GetText("FlowWarnMsg6"), ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If

            Using dlg As New UnitRenameForm
                GetUnitData(temp_unit, "unitTitle", dlg.Source)
                GetUnitData(temp_unit, "unitTitle", dlg.Destination)
                dlg.UnitNo = temp_unit
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' After a confirmed rename, only the selected item's Title is refreshed from
                    ' GetUnitTitle. The flow is not rebuilt.
                    UnitRename(dlg.Destination, temp_unit)
                    UnitFlow1.RefreshEnabled = False
                    UnitFlow1.SelectItem.Title = GetUnitTitle(temp_unit)
                    UnitFlow1.RefreshEnabled = True

                End If
            End Using
            PasteFlg = False
            Call SetButtonControl()
        Catch ex As Exception
            ShowMsgExceptionErr()
        End Try
    End Sub

    ''' <summary>
    ''' Records in SelItem which process item in the tree is current. SelItem is cleared when no
    ''' node is selected or the selected node has no parent, so only child nodes are kept.
    ''' </summary>
    Private Sub tvwItemList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvwItemList.MouseDown
        Dim index As Integer = 0

        If tvwItemList.SelectedNode Is Nothing Then
            SelItem = Nothing
            Exit Sub
        End If
        If tvwItemList.SelectedNode.Parent Is Nothing Then
            SelItem = Nothing
            Exit Sub
        End If
        SelItem = manager.GetItem(tvwItemList.SelectedNode.ImageIndex)
    End Sub

    ''' <summary>
    ''' Clicking in the unit flow clears any tree item choice held in SelItem, then updates the
    ''' button states.
    ''' </summary>
    Private Sub UnitFlow1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UnitFlow1.MouseDown
        SelItem = Nothing
        Call SetButtonControl()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch er As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(er)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the flow text set so GetText can resolve the "HelpFlow" key passed to ShowHelp.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        OpenTextData("FZ-Flow")
        Dim TitleStr As String = GetText("HelpFlow")
        ShowHelp(TitleStr)
    End Sub

    ''' <summary>
    ''' Saves the selected unit to a file. The user picks a path in FileExplorer, then
    ''' SaveProgressForm runs the save.
    ''' </summary>
    Private Sub btnSaveUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveUnit.Click
        Try
            Dim sourceFilter As String
            Dim fileName As String
            Dim filterString As String
            ' sceneNo, unitNo and unitCount are form fields rather than locals. They are set
            ' before the dialogs, so they describe exactly one unit, the selected one, when the
            ' save runs.
            sceneNo = GetSceneNo()
            unitNo = UnitFlow1.SelectUnitNo
            unitCount = 1

            fileName = GetUnitItemIdent(unitNo)
            ' Builds the suggested file name from scene, unit and ident. For example, scene 0,
            ' unit 3 and ident "Search" give "S0_U3_Search.unt".
            filterString = "S" + sceneNo.ToString + "_U" + unitNo.ToString + "_" + fileName + ".unt"
            Using fileDlg As New FileExplorer
                OpenTextData("FZ-Flow")
                fileDlg.Filter = GetText("UnitFile")
                fileDlg.FilterIndex = 0
                fileDlg.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.ROOTDIR)
                fileDlg.SelectedFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.DATADRIVE)
                ' Makes the "RAMDISK" folder available in the dialog alongside the root and data
                ' drive folders.
                fileDlg.ExSupportFolder = New String() {"RAMDISK"}
                fileDlg.SelectedFile = filterString
                checkRet = fileDlg.ShowDialog()
                sourceFilter = fileDlg.SelectedFolder
                ' SaveFileName is formed before the cancel check. SetTerminateBackslash keeps
                ' exactly one separator between the folder and the file name.
                SaveFileName = FZ_SharedClass.SetTerminateBackslash(fileDlg.SelectedFolder) & fileDlg.SelectedFile
                ' The dialog result is compared with FileSaveForm.CONFIRM_RETURN.CANCEL, and a
                ' cancel ends the handler before any save begins.
                If checkRet = FileSaveForm.CONFIRM_RETURN.CANCEL Then
                    Exit Sub
                End If

                ' The save itself runs inside the progress dialog through FileSaveProcess2.
                Using dlg As New SaveProgressForm(AddressOf FileSaveProcess2, Nothing, 1, 0)
                    If dlg.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                End Using
            End Using
        Catch er As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(er)
        End Try
    End Sub

End Class
