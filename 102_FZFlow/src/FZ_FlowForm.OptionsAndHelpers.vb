' Handles the flow editing form's user actions: dropping units dragged from another scene's flow
' into the main flow, switching between single and multi select, picking processing items in the
' tree with an optional guide image, switching between the item tree and another scene's flow, and
' enabling or disabling selected units. UnitFlow1 is the flow being edited, and UnitFlow2 shows
' the scene chosen in cmbScene. Each rebuild turns RefreshEnabled off, calls MakeUnitFlow,
' UnitSelect and EnsureVisible, then turns RefreshEnabled back on. Message text is read with
' GetText after OpenTextData has loaded the matching resource. The save and load helpers act on
' the result already stored in checkRet.
Imports FZ_CustomControl
Imports FZ_FormBase
Imports System.IO
Imports FZ_PanDASupport


Partial Public Class FZ_FlowForm
    Inherits FZ_PanDAForm.FZ_PanDAForm


    ''' <summary>
    ''' Inserts the dragged items into UnitFlow1 at the release point. The checks run in a fixed
    ''' order: unit count limit, pointer inside UnitFlow1, a valid unit position, confirmation for
    ''' position 0, and a nonzero drag count. Only then does AddItemArray2 change the flow.
    ''' </summary>
    Private Sub UnitFlow2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UnitFlow2.MouseUp
        Try
            Dim errMsg As String
            Dim errTitle As String
            Dim ret As DialogResult

            Dim nCount As Integer = 0
            nCount = UnitFlow1.UnitCount
            ' The test is strictly greater than, so a flow whose count equals MaxUnitCount still
            ' accepts a drop here.
            If nCount > MaxUnitCount Then
                OpenTextData("FZ-Flow")
                errTitle = GetText("FlowErrorTitle")
                errMsg = GetText("FlowError1") & vbCrLf & GetText("FlowError2")
                ' The text resource uses ';' to mark line breaks, so each one becomes a CRLF
                ' before display.
                FZ_SharedClass.ShowMsg(errTitle, errMsg.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK, False)
                Return
            End If

            ' e is relative to UnitFlow2, so the point is taken to screen coordinates and then
            ' into UnitFlow1's client space. For example, if UnitFlow1's left edge is at screen
            ' x=100 and the release is at screen x=150, pt.X becomes 50.
            Dim pt As Point = UnitFlow2.PointToScreen(New Point(e.X, e.Y))

            pt = UnitFlow1.PointToClient(pt)

            ' The accepted range is 0 < X <= Width and 0 < Y <= Height, so the left and top edges
            ' themselves count as outside. A release outside this range does nothing.
            If 0 < pt.X Then
                If pt.X <= UnitFlow1.Width Then
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If

            If 0 < pt.Y Then
                If pt.Y <= UnitFlow1.Height Then
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If

            Dim sendNo As Integer

            sendNo = UnitFlow1.MousePositionToUnitNo(pt)
            ' -1 means the point maps to no insertion position.
            If sendNo = -1 Then Exit Sub

            ' Inserting ahead of a camera image unit at position 0 needs confirmation. Any answer
            ' other than OK cancels the drop.
            If sendNo = 0 And (isCameraImageUnit(0) = True) Then
                OpenTextData("FZ-Flow")
                Dim sName As String = GetText("FlowWarnTitle")
                Dim mes As String = GetText("ProcessInsertOtherSceneUnitMsg") & vbCrLf & vbCrLf &
                                    GetText("FlowWarnMsg1") & vbCrLf &
                                    GetText("FlowWarnMsg2") & vbCrLf &
                                    GetText("ConfirmMsg")
                ret = FZ_SharedClass.ShowMsg(sName, mes, ConfirmForm.BUTTON_TYPE.YesNo, False)
                If ret <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

            If m_DragItemCount <= 0 Then
                OpenTextData("FZ-Flow")
                errTitle = GetText("FlowErrorTitle")
                errMsg = GetText("FlowWarnMsg6")
                FZ_SharedClass.ShowMsg(errTitle, errMsg, ConfirmForm.BUTTON_TYPE.OK, False)
                Return
            End If

            ' Refresh is turned off before AddItemArray2. The failure branch turns it back on
            ' before leaving, so the control does not stay frozen.
            UnitFlow1.RefreshEnabled = False
            If AddItemArray2(sendNo) = False Then
                OpenTextData("FZ-Flow")
                errTitle = GetText("FlowErrorTitle")
                errMsg = GetText("FlowError1") & vbCrLf & GetText("FlowError2")
                FZ_SharedClass.ShowMsg(errTitle, errMsg.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK, False)
                UnitFlow1.RefreshEnabled = True
                Exit Sub
            End If

            OpenTextData("FZ-Flow")
            FZ_SharedClass.ShowMsg(GetText("FlowWarnTitle"), GetText("FlowWarnMsg9"), ConfirmForm.BUTTON_TYPE.OK, False)

            UnitFlow1.RefreshEnabled = False
            ' After a successful insert, the flow is rebuilt and the inserted position sendNo is
            ' selected and scrolled into view.
            UnitFlow1.MakeUnitFlow()
            UnitFlow1.UnitSelect(sendNo)
            UnitFlow1.EnsureVisible(sendNo)
            UnitFlow1.RefreshEnabled = True

            PasteFlg = False
            SetButtonControl()

            Call FZ_SharedClass.CheckMemoryRemain()

        Catch OOMe As OutOfMemoryException
            ' Out-of-memory errors go to the shared handler. Any other exception shows the memory
            ' error dialog from ShowMsgExceptionErr.
            SharedClass.ExceptionOutOfMemory(OOMe)

        Catch ex As Exception
            ShowMsgExceptionErr()
        End Try
    End Sub

    ''' <summary>
    ''' The selection is cleared before MultiSelect changes, then the previously selected unit
    ''' number is reselected. Item drag is allowed only in single select mode.
    ''' </summary>
    Private Sub chkSelCnt_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelCnt.CheckStateChanged
        Dim sno As Integer = 0
        UnitFlow1.RefreshEnabled = False

        sno = UnitFlow1.SelectUnitNo

        UnitFlow1.UnitSelect(-1)
        UnitFlow1.MultiSelect = chkSelCnt.Checked
        UnitFlow1.ItemDragEnabled = Not UnitFlow1.MultiSelect
        UnitFlow1.UnitSelect(sno)
        UnitFlow1.RefreshEnabled = True

        SetButtonControl()
    End Sub

    Private Sub UnitFlow1_SelectedItemChange(ByVal item As FZ_CustomControl.UnitFlowItem) Handles UnitFlow1.SelectedItemChange
        If item IsNot Nothing Then
            ImageWindowS.unitNo = item.UnitNo
        End If
        ' subNo is reset on every selection change, even when item is Nothing and unitNo keeps its
        ' old value.
        ImageWindowS.subNo = 0
    End Sub

    ''' <summary>
    ''' The highlight is drawn by hand. The node stored in SelectedNode goes back to white and
    ''' black, and the new node becomes blue and white.
    ''' </summary>
    Private Sub tvwItemList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwItemList.AfterSelect
        Dim guidefilename As String
        If SelectedNode IsNot Nothing Then
            SelectedNode.BackColor = Color.White
            SelectedNode.ForeColor = Color.Black
        End If
        SelectedNode = tvwItemList.SelectedNode
        SelectedNode.BackColor = Color.Blue
        SelectedNode.ForeColor = Color.White
        tvwItemList.SelectedImageIndex = tvwItemList.SelectedNode.ImageIndex

        ' The previous guide image is disposed before any new load, so a missing guide file leaves
        ' the panel empty instead of showing a stale image.
        If Not IsNothing(ImagePanel1.PanelImage) Then
            ImagePanel1.PanelImage.Dispose()
            ImagePanel1.PanelImage = Nothing
        End If

        ' Nodes whose image index equals m_ImageMax get no guide lookup.
        If tvwItemList.SelectedNode.ImageIndex <> m_ImageMax Then
            Dim procIdent As FZ_PanDASupport.ProcItemIdent
            procIdent = manager.GetItem(tvwItemList.SelectedNode.ImageIndex)
            ' For an item ident X, the path is the core path, then ITEM_GUIDE, then the folder
            ' named by the GuideImageFolder text, then X.png.
            guidefilename = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "ITEM_GUIDE\" & GetText("GuideImageFolder") & "\" & procIdent.ItemIdent & ".png"
            If System.IO.File.Exists(guidefilename) = True Then
                ImagePanel1.PanelImage = New Bitmap(guidefilename)
            End If
        End If

        SetButtonControl()

    End Sub

    Private Sub chkShowGuide_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowGuide.CheckStateChanged
        tvwItemList.RefreshEnabled = False
        ' The tree keeps the same position in both states. With the guide shown it shrinks to 460
        ' high to leave room for ImagePanel1, and without the guide it uses the full 728.
        If chkShowGuide.Checked = True Then
            ImagePanel1.Visible = True
            tvwItemList.Size = New Size(294, 460)
            tvwItemList.Location = New Point(730, 0)
        Else
            ImagePanel1.Visible = False
            tvwItemList.Size = New Size(294, 728)
            tvwItemList.Location = New Point(730, 0)
        End If
        tvwItemList.RefreshEnabled = True
    End Sub

    Private Sub chkUnitflow_CheckStateChanged(sender As Object, e As EventArgs) Handles chkUseOtherScene.CheckStateChanged

        Try

            ' In other-scene mode, UnitFlow2 and the scene list take the place of the item tree,
            ' and the tree-only options are disabled.
            If chkUseOtherScene.Checked = True Then
                UnitFlow2.Visible = True
                tvwItemList.Visible = False

                chkShowGuide.Enabled = False
                chkSizeImgProc.Enabled = False

                cmbScene.Visible = True
                MakeSceneList()

            Else
                UnitFlow2.Visible = False
                tvwItemList.Visible = True

                chkShowGuide.Enabled = True
                chkSizeImgProc.Enabled = True

                cmbScene.Visible = False
            End If

            SetButtonControl()

        Catch OOMe As OutOfMemoryException
            SharedClass.ExceptionOutOfMemory(OOMe)
        End Try
    End Sub

    Private Sub cmbScene_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbScene.SelectedIndexChanged

        Try
            ' UnitFlow2 is rebuilt from the chosen scene in SceneUnitFlowNoBox mode with nothing
            ' selected, then it takes focus.
            SelectSceneNo = GetSelectedSceneNo(cmbScene)
            UnitFlow2.RefreshEnabled = False
            UnitFlow2.MakeUnitFlow(SelectSceneNo)
            UnitFlow2.Mode = UnitFlowMode.SceneUnitFlowNoBox
            UnitFlow2.UnitSelect(-1)
            UnitFlow2.RefreshEnabled = True

            UnitFlow2.Focus()

        Catch OOMe As OutOfMemoryException
            SharedClass.ExceptionOutOfMemory(OOMe)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cmbScene only once, because a list that already has items is left unchanged. The
    ''' current scene is removed so that only other scenes are offered.
    ''' </summary>
    Friend Sub MakeSceneList()
        If cmbScene.Items.Count > 0 Then
            Exit Sub
        End If

        GetSceneTitle(1, cmbScene, -1)

        Dim sceneNo As Integer = GetSceneNo()

        Dim i As Integer = 0
        Dim maxNo As Integer = 0
        For i = 0 To cmbScene.Items.Count - 1

            ' Each entry starts with its scene number before the first '.', so an entry such as
            ' "3.Name" yields 3.
            maxNo = CInt(cmbScene.Items.Item(i).ToString.Split(".")(0))

            If maxNo = sceneNo Then
                ' Removing an item inside the loop works here because the loop exits right after
                ' the removal.
                cmbScene.Items.RemoveAt(i)
                Exit For
            End If
        Next
        ' Setting SelectedIndex raises SelectedIndexChanged, which builds UnitFlow2 for the first
        ' remaining scene.
        If cmbScene.Items.Count > 0 Then cmbScene.SelectedIndex = 0
    End Sub

    Private Sub chkSizeImgProc_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ProcItemListSizeSetting()
        ' The value is stored as "True" or "False", the same string form that GetSystemDataBool
        ' compares against.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "FlowProcListSize", chkSizeImgProc.Checked.ToString)
    End Sub

    Private Sub ProcItemListSizeSetting()
        tvwItemList.RefreshEnabled = False

        If chkSizeImgProc.Checked = True Then
            ' The 40-pixel icon list is used when the box is checked, otherwise the 24-pixel list.
            ' EnsureVisible runs only after refresh is back on.
            tvwItemList.ImageList = IconList40
        Else
            tvwItemList.ImageList = IconList24
        End If

        tvwItemList.RefreshEnabled = True
        tvwItemList.EnsureVisible()
    End Sub

    Private Sub btnUp_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.LostFocus
        ' When the button loses focus, the polling timer stops and m_FlagFunc is cleared, so a
        ' held up action does not keep repeating.
        Me.timPolling.Enabled = False
        m_FlagFunc = FUNC_TIMER.None
    End Sub

    Private Sub btnDown_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.LostFocus
        ' This is the same stop as for btnUp, applied to the down button.
        Me.timPolling.Enabled = False
        m_FlagFunc = FUNC_TIMER.None
    End Sub

#Region "lib関連"

    ''' <summary>
    ''' メモリエラーメッセージボックス
    ''' </summary>
    Private Sub ShowMsgExceptionErr()

        ' This text comes from the main FZ resource, not the FZ-Flow resource.
        OpenTextData(FZ_SharedClass.IDENT_FZMAIN)

        Dim sName As String = GetText("ErrorTitle")
        Dim mes As String = GetText("ErrorMemory1") & vbCrLf &
                            GetText("ErrorMemory2")
        FZ_SharedClass.ShowMsg(sName, mes, ConfirmForm.BUTTON_TYPE.OK, False)

    End Sub

#End Region

    Protected Function GetSystemDataBool(ByVal section As String, ByVal dataIdent As String, ByVal def As Boolean) As Boolean
        Dim ret As Integer
        Dim val As String = ""
        ' A nonzero result from GetSystemData means the value could not be read. In that case the
        ' default is written back and returned.
        ret = GetSystemData(section, dataIdent, val)
        If ret <> 0 Then
            AddSystemData(section, dataIdent, def.ToString())
            Return def
        End If
        ' Only the exact string "True" gives True, so values such as "true" or "1" read as False.
        If val = "True" Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function isCameraImageUnit(UnitNo As Integer) As Boolean
        Dim ret As Integer
        ' Any nonzero CameraImage info for the unit counts as a camera image unit.
        ret = GetUnitInfo(UnitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.CameraImage)
        If ret = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

#Region "ファイルの存在チェック"
    ''' <summary>
    ''' ファイルの存在チェック
    ''' </summary>
    ''' <param name="fileName">ファイル名</param>
    ''' <returns>DialogResult</returns>
    Friend Function CheckFile(ByVal fileName As String) As FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN

        ' An existing file (a nonzero result) triggers the overwrite prompt. A new file returns Yes
        ' without asking.
        If 0 <> IsExistFile(fileName) Then
            OpenTextData("FZ-PanDASupport")
            Dim sName As String = GetText("SaveOverwriteTitle")
            Dim mes As String = FZ_PanDASupport.FZ_SharedClass.IDENT_QUOTE & fileName & FZ_PanDASupport.FZ_SharedClass.IDENT_QUOTE & GetText("SaveOverwriteConfirm1") & vbCrLf & GetText("SaveOverwriteConfirm2")
            ' The dialog's DialogResult is returned directly as the CONFIRM_RETURN value.
            Dim ret As DialogResult = FZ_PanDASupport.FZ_SharedClass.ShowMsg(sName, mes)

            Return ret
        End If

        Return FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN.Yes
    End Function
#End Region

    ''' <summary>
    ''' Returns 0 when the file was saved or a No answer skipped the save, -1 when SaveUnitData
    ''' fails, and 1 for Suspend. A stored Suspend skips the overwrite prompt.
    ''' </summary>
    Private Function FileSaveProcess2() As Integer

        If checkRet <> FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN.Suspend Then
            checkRet = CheckFile(SaveFileName)
        End If

        Select Case checkRet
            Case FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN.Yes

                ' The scene, unit position, count and file name all come from form fields set
                ' before this call.
                Dim ret As Integer = SaveUnitData(sceneNo, unitNo, unitCount, SaveFileName)
                If ret <> 0 Then
                    Return -1
                End If
            Case FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN.Suspend
                Return 1

        End Select
        Return 0
    End Function

    Private Function FileLoadProcess2() As Integer
        ' Loading runs only when checkRet is the file explorer's OK. The same 0 / -1 / 1 return codes
        ' apply, and the LoadUnitData result stays in loadRet.
        Select Case checkRet
            Case DialogResult.OK
                ' -1 is passed for the scene and the count, and the Flow load mode is used.
                loadRet = FZ_PanDAForm.FZ_PanDAForm.LoadUnitData(-1, unitNo, -1, FZ_PanDAForm.FZ_PanDAForm.LoadUnitDataMode.Flow, LoadFileName)
                If loadRet <> 0 Then
                    Return -1
                End If
            Case FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN.Suspend
                Return 1

        End Select
        Return 0
    End Function

    ''' <summary>
    ''' 指定したアイテムの有効/無効設定を変更する。
    ''' 「無効」ボタンが押されると呼ばれる。
    ''' </summary>
    Private Sub btnUnitDisable_Click(sender As Object, e As EventArgs) Handles btnUnitDisable.Click

        ' With nothing selected the button does nothing. Otherwise, after the toggle the flow is
        ' rebuilt and the same unit is reselected.
        If UnitFlow1.SelectedItemArray.Count = 0 Then
            Return
        End If

        DisableItemArray()

        UnitFlow1.RefreshEnabled = False
        Dim eno As Integer = UnitFlow1.SelectUnitNo

        UnitFlow1.MakeUnitFlow()
        UnitFlow1.UnitSelect(eno)
        UnitFlow1.EnsureVisible(eno)
        UnitFlow1.RefreshEnabled = True

    End Sub

    ''' <summary>
    ''' The new state for every selected item comes from the first selected item. value = 1 -
    ''' Disabled, so if the first item has Disabled 0, value becomes 1 and all selected items get
    ''' mask 1.
    ''' </summary>
    Friend Sub DisableItemArray()

        Try
            Dim cnt As Integer = UnitFlow1.SelectedItemArray.Count

            If cnt < 1 Then
                Return
            End If

            Dim item As UnitFlowItem
            item = UnitFlow1.SelectedItemArray(0)
            Dim value As Integer = 1 - item.Disabled()

            ' Disabling unit 0 while it is a camera image unit needs confirmation. Any answer
            ' other than OK leaves every item unchanged.
            If value = 1 AndAlso item.UnitNo = 0 AndAlso (isCameraImageUnit(0) = True) Then
                OpenTextData("FZ-Flow")
                Dim sName As String = GetText("FlowWarnTitle")
                Dim mes As String = GetText("ProcessUnitDisableMsg") & vbCrLf & vbCrLf &
                                    GetText("FlowWarnMsg1") & vbCrLf &
                                    GetText("FlowWarnMsg2") & vbCrLf &
                                    GetText("ConfirmMsg")
                Dim ret As DialogResult = FZ_SharedClass.ShowMsg(sName, mes, ConfirmForm.BUTTON_TYPE.YesNo, False)
                If ret <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

            For i = 0 To cnt - 1

                item = UnitFlow1.SelectedItemArray(i)

                ' Items whose ident is FOLDER_ED keep their mask unchanged.
                If item.ItemIdent = FOLDER_ED Then Continue For

                item.ChangeMask(value)

            Next

            FZ_SharedClass.CheckMemoryRemain()

        Catch ex As Exception
            ' Any exception ends the toggle without a message. Items changed before the exception
            ' keep their new mask.
            Return
        End Try
    End Sub

End Class
