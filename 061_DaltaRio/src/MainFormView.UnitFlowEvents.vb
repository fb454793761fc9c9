' Keeps the unit flow control in step with the presenter and sends the form's flow commands to it.
' The OnUpdate_ methods read presenter state into ufwFlow, such as the selected unit and the
' measure results, and then queue one repaint through refreshMgr.Invalidate. Each event handler
' returns at once while IsSuspend is true and otherwise hands its action to Presenter. Delete,
' enable and copy pass the checked items from GetCheckedUnits when multi-select is on. Mouse and
' drag events on ufwFlow feed the presenter's drag calls, and PopupPanelCloseFilter watches
' left-button presses in the message loop to close the side popups.
Imports AppFrameLib
Imports FZ_CustomControl

Partial Public Class MainFormView
	Inherits AppFrameLib.PanDAView

#Region "FlowComponent"

	''' <summary>
	''' The reselect and scroll are bracketed by BeginControlUpdate and EndControlUpdate, and they
	''' run only when the control's selection differs from the presenter's.
	''' </summary>
	Public Sub OnUpdate_FlowSelect(ByVal refreshMgr As RefreshManager)
		'ユニットフロー選択状態更新
		Win32Control.BeginControlUpdate(ufwFlow)
		' If the control is on unit 3 and the presenter on 5, unit 5 is selected, scrolled into
		' view and invalidated. If both are on 5, nothing is touched and no repaint is queued.
		If ufwFlow.SelectUnitNo <> Presenter.SelectedUnitNo Then
			ufwFlow.UnitSelect(Presenter.SelectedUnitNo)
			ufwFlow.EnsureVisible(Presenter.SelectedUnitNo)
			refreshMgr.Invalidate(ufwFlow)
		End If
		Win32Control.EndControlUpdate(ufwFlow)
	End Sub

	''' <summary>
	''' Walks unit numbers 0 to UnitCount-1 and rewrites each item's judge, subtext and subtext
	''' colour from the presenter's measure result. This clears results from an earlier run for
	''' units that no longer have one. A single Invalidate after the loop repaints the control once.
	''' </summary>
	Public Sub OnUpdate_UnitMeasureTime(ByVal refreshMgr As RefreshManager)
		Dim measureTimeResult As TestMeasureResult = Presenter.MeasureTime
		Dim unitCount As Integer = Presenter.UnitCount
		For unitNo As Integer = 0 To unitCount - 1
			Dim flowItem As UnitFlowItem = ufwFlow.GetUnitFlowItem(unitNo)
			' Unit numbers for which the control returns no item are skipped rather than failing.
			If flowItem Is Nothing Then
				Continue For
			End If
			If measureTimeResult.ContainsUnit(unitNo) Then
				flowItem.Judge = measureTimeResult.GetUnitJudge(unitNo)
				'判定がある場合は表示する
				If flowItem.Judge = 1 Then
					' Judge 1 shows in black; a measure time of 12 reads "OK 12ms".
					flowItem.SubtextColor = Color.Black
					flowItem.SubText = String.Format("OK {0}ms", measureTimeResult.GetMeasureTime(unitNo))
				ElseIf flowItem.Judge < 0 Then
					' Any negative judge shows in red, so -1 with 30 reads "NG 30ms". A judge
					' above 1 matches no branch and keeps the item's previous subtext and colour.
					flowItem.SubtextColor = Color.Red
					flowItem.SubText = String.Format("NG {0}ms", measureTimeResult.GetMeasureTime(unitNo))
				ElseIf flowItem.Judge = 0 Then
					flowItem.SubtextColor = Color.Black
					flowItem.SubText = ""
				End If
			Else
				' A unit with no result gets the same look as a result of judge 0: a blank, black
				' subtext.
				flowItem.Judge = 0
				flowItem.SubtextColor = Color.Black
				flowItem.SubText = ""
			End If
		Next
		refreshMgr.Invalidate(ufwFlow)
	End Sub

#End Region

#Region "Event"

	''' <summary>
	''' One handler serves the toolbar button, the top menu, the menu and the context menu entries
	''' listed in Handles, so all four behave the same.
	''' </summary>
	Private Sub btnCreateFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddFolder.Click, cmenuAddFolder.Click, tmenuAddFolder.Click, menuAddFolder.Click
		'ツールバー.フォルダ新規作成ボタン
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.InsertFolder()
	End Sub

	Private Sub btnAddFreeBlock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddFreeBlock.Click, tmenuAddFreeBlock.Click, menuAddFreeBlock.Click, cmenuAddFreeBlock.Click
		'ツールバー.空白行新規作成ボタン
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.InsertFreeBlock()
	End Sub

	''' <summary>
	''' In multi-select mode the checked items go to DeleteUnits; otherwise the parameterless
	''' DeleteUnit is called.
	''' </summary>
	Private Sub btnUnitDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnitDelete.Click, cmenuDelete.Click, menuDelete.Click, tmenuDelete.Click
		If IsSuspend Then
			Exit Sub
		End If

		If Presenter.IsMultiSelect Then
			Presenter.DeleteUnits(GetCheckedUnits())
		Else
			Presenter.DeleteUnit()
		End If
	End Sub

	''' <summary>
	''' Same multi-select split as delete.
	''' </summary>
	Private Sub btnUnitEnable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnitEnable.Click, tmenuEnable.Click, menuEnable.Click, cmenuEnable.Click
		If IsSuspend Then
			Exit Sub
		End If

		If Presenter.IsMultiSelect Then
			Presenter.ChangeUnitsEnable(GetCheckedUnits())
		Else
			Presenter.ChangeUnitEnable()
		End If
	End Sub

	Private Sub btnUnitSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnitSave.Click, tmenuSave.Click, cmenuSave.Click, menuSave.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.SaveUnit()
	End Sub

	Private Sub btnUnitLoad_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnitLoad.Click, tmenuLoad.Click, cmenuLoad.Click, menuLoad.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.LoadUnit()
	End Sub

	''' <summary>
	''' Only toolUnitEditOld is wired here. menuUnitEdit_Click sends the other setting buttons to
	''' the same SetupUnit call.
	''' </summary>
	Private Sub btnUnitSetting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles toolUnitEditOld.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.SetupUnit()
	End Sub

	Private Sub btnUnitUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnitUp.Click, tmenuMoveUp.Click, cmenuMoveUp.Click, menuMoveUp.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.MoveUpUnit()
	End Sub

	Private Sub btnUnitDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnitDown.Click, tmenuMoveDown.Click, cmenuMoveDown.Click, menuMoveDown.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.MoveDownUnit()
	End Sub

	Private Sub btnUnitRename_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnitRename.Click, tmenuRename.Click, cmenuRename.Click, menuRename.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.RenameUnit()
	End Sub

	''' <summary>
	''' Same multi-select split as delete and enable.
	''' </summary>
	Private Sub btnUnitCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnitCopy.Click, tmenuCopy.Click, cmenuCopy.Click, menuCopy.Click
		If IsSuspend Then
			Exit Sub
		End If

		If Presenter.IsMultiSelect Then
			Presenter.CopyUnits(GetCheckedUnits())
		Else
			Presenter.CopyUnit()
		End If
	End Sub

	Private Sub btnUnitPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnitPaste.Click, tmenuPaste.Click, cmenuPaste.Click, menuPaste.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.PasteUnit()
	End Sub

	Private Sub btnAreaSet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAreaSet.Click, tmenuAreaSet.Click, cmenuAreaSet.Click, menuAreaSet.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.ChangeArea()
	End Sub

	''' <summary>
	''' Copies ufwFlow.SelectedItemArray into a typed array in the order the control gives. An empty
	''' selection yields a zero-length array, not Nothing.
	''' </summary>
	Private Function GetCheckedUnits() As FZ_CustomControl.UnitFlowItem()
		Dim checkedUnits As New List(Of FZ_CustomControl.UnitFlowItem)
		Dim selectedItems As ArrayList = ufwFlow.SelectedItemArray
		For Each item As FZ_CustomControl.UnitFlowItem In selectedItems
			checkedUnits.Add(item)
		Next
		Return checkedUnits.ToArray
	End Function

	''' <summary>
	''' Flipping this also changes which branch delete, enable and copy take, and it makes
	''' ufwFlow_MouseDown ignore presses.
	''' </summary>
	Private Sub btnMultiSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnMultiSelect.Click, tmenuMulti.Click, menuMulti.Click, cmenuMulti.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.IsMultiSelect = Not Presenter.IsMultiSelect
	End Sub

	''' <summary>
	''' Ten controls, including the numbered ShowLink buttons and menus, all open the same link
	''' form.
	''' </summary>
	Private Sub btnShowLink_Click(sender As System.Object, e As System.EventArgs) Handles btnShowLink.Click, tmenuShowLink.Click, menuShowLink.Click, cmenuShowLink.Click, btnShowLink2.Click, btnShowLink3.Click, menuShowLink1.Click, menuShowLink2.Click, cmenuShowLink1.Click, cmenuShowLink2.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.ShowLinkUnitForm()
	End Sub

	Private Sub btnCleanup_Click(sender As System.Object, e As System.EventArgs) Handles btnCleanup.Click, tmenuCleanup.Click, menuCleanup.Click, cmenuCleanup.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.CheckDeletedVariable()
	End Sub

	Private Sub btnSceneInfo_Click(sender As System.Object, e As System.EventArgs) Handles btnSceneInfo.Click, tmenuSceneInfo.Click, menuSceneInfo.Click, cmenuSceneInfo.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.ShowSceneInfo()
	End Sub

	Private Sub btnUnitHideMode_Click(sender As System.Object, e As System.EventArgs) Handles btnUnitHideMode.Click, tmenuUnitHideMode.Click, menuUnitHideMode.Click, cmenuUnitHideMode.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.SetUnitHideMode()
	End Sub

	''' <summary>
	''' This toolbar entry calls BeginEditUnit, while the setting menus and btnUnitSetting call
	''' SetupUnit.
	''' </summary>
	Private Sub toolUnitEdit_Click(sender As System.Object, e As System.EventArgs) Handles toolUnitEdit.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.BeginEditUnit()
	End Sub

	Private Sub menuUnitEdit_Click(sender As System.Object, e As System.EventArgs) Handles menuSetting.Click, tmenuSetting.Click, cmenuSetting.Click, btnUnitSetting.Click
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.SetupUnit()
	End Sub

	''' <summary>
	''' The trackbar value is passed to ItemHeight unchanged, in the trackbar's own units.
	''' </summary>
	Private Sub tbarFlowSize_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tbarFlowSize.ValueChanged
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.ItemHeight = tbarFlowSize.Value
	End Sub

	''' <summary>
	''' Starts a presenter drag only in single-select mode and only when the press lands on a unit
	''' at or right of its head area. A press over no unit (unit number below 0) or left of the head
	''' does nothing more once focus has been taken.
	''' </summary>
	Private Sub ufwFlow_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ufwFlow.MouseDown
		If IsSuspend Then
			Exit Sub
		End If

		If Presenter.IsMultiSelect Then
			Exit Sub
		End If

		' Focus is taken before the hit test, so a press that starts no drag still moves focus to
		' the flow.
		ufwFlow.Focus()

		Dim unitNo As Integer = ufwFlow.MousePositionToUnitNo(e.Location)
		If unitNo < 0 Then
			Exit Sub
		End If

		Dim flowItem As FZ_CustomControl.UnitFlowItem = ufwFlow.GetUnitFlowItem(unitNo)
		If flowItem Is Nothing Then
			Exit Sub
		End If

		' The head edge grows with indent level and item height. For Level 2 and Height 32 it is
		' 2*(3+96\8)+32 = 2*15+32 = 62, so a press at X below 62 starts no drag.
		Dim headLeft As Integer = flowItem.Level * (3 + flowItem.Height * 3 \ 8) + flowItem.Height
		If e.X < headLeft Then
			Exit Sub
		End If

		Presenter.UnitFlowDragEffectStart(ufwFlow, unitNo, e)
	End Sub

	''' <summary>
	''' MouseUp and MouseMove are forwarded whatever the mode, and whether or not MouseDown started
	''' a drag.
	''' </summary>
	Private Sub ufwFlow_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ufwFlow.MouseUp
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.UnitFlowDragEffectEnd(e)
	End Sub

	Private Sub ufwFlow_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ufwFlow.MouseMove
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.UnitFlowDragEffectMove(e)
	End Sub

	Private Sub ufwFlow_SelectedItemChange(ByVal item As FZ_CustomControl.UnitFlowItem) Handles ufwFlow.SelectedItemChange
		If IsSuspend Then
			Exit Sub
		End If

		' A Nothing item leaves the presenter's selection as it was.
		If item Is Nothing Then
			Exit Sub
		End If

		Presenter.SelectedUnitNo = item.UnitNo
	End Sub

	Private Sub ufwFlow_ItemButtonClick(ByVal item As FZ_CustomControl.UnitFlowItem) Handles ufwFlow.ItemButtonClick
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.SetupUnit(item.UnitNo)
	End Sub

	Private Sub ufwFlow_ItemDragDrop(ByVal fromNode As FZ_CustomControl.UnitFlowItem, ByVal toNode As FZ_CustomControl.UnitFlowItem) Handles ufwFlow.ItemDragDrop
		If IsSuspend Then
			Exit Sub
		End If

		' Both ends must be items; a drop outside any item is ignored. The move is by unit number,
		' from fromNode to toNode.
		If fromNode Is Nothing Then
			Exit Sub
		End If
		If toNode Is Nothing Then
			Exit Sub
		End If

		Presenter.MoveUnit(fromNode.UnitNo, toNode.UnitNo)
	End Sub

	Private Sub ufwFlow_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ufwFlow.DragEnter
		If IsSuspend Then
			Exit Sub
		End If

		Presenter.UnitFlowDragEnter(e)
	End Sub

	Private Sub ufwFlow_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles ufwFlow.DragDrop
		If IsSuspend Then
			Exit Sub
		End If

		' DragEventArgs gives screen coordinates, so they are mapped to client space before the
		' hit test. A negative unit number (over no unit) is passed on as is.
		Dim pt As Point = ufwFlow.PointToClient(New Point(e.X, e.Y))
		Dim unitNo As Integer = ufwFlow.MousePositionToUnitNo(pt)
		Presenter.UnitFlowDragDrop(unitNo, e)
	End Sub

	Private Sub ufwFlow_DragOver(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles ufwFlow.DragOver
		If IsSuspend Then
			Exit Sub
		End If

		' Same screen-to-client mapping as the drop, repeated on every drag-over.
		Dim pt As Point = ufwFlow.PointToClient(New Point(e.X, e.Y))
		Dim unitNo As Integer = ufwFlow.MousePositionToUnitNo(pt)
		Presenter.UnitFlowDragOver(unitNo, e)
	End Sub

	'フロート式UI表示

	Private Class PopupPanelCloseFilter
		Implements IMessageFilter

		''' <summary>
		''' Left-button-down window message; it is the only message this filter looks at.
		''' </summary>
		Private Const WM_LBUTTONDOWN As Integer = &H201

		Private m_parent As MainFormView = Nothing

		''' <summary>
		''' Building the filter registers it with the application's message loop straight away.
		''' </summary>
		Public Sub New(ByVal parent As MainFormView)
			m_parent = parent
			Application.AddMessageFilter(Me)
		End Sub

		''' <summary>
		''' A press inside the left popup closes the right one, a press inside the right popup
		''' closes the left, and a press elsewhere in the main form closes both. The filter always
		''' returns False, so the click still reaches its control.
		''' </summary>
		Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements System.Windows.Forms.IMessageFilter.PreFilterMessage
			If m.Msg = PopupPanelCloseFilter.WM_LBUTTONDOWN Then
				' FromHandle gives Nothing for a handle with no WinForms control behind it, and
				' such presses are ignored.
				Dim win As System.Windows.Forms.Control = System.Windows.Forms.Control.FromHandle(m.HWnd)
				If win Is Nothing Then
					Return False
				End If
				If m_parent.Presenter Is Nothing Then
					Return False
				End If
				If win.Equals(m_parent.popLeftSideWindow) OrElse m_parent.popLeftSideWindow.Contains(win) Then
					If m_parent.Presenter.RightSideWindowOpened Then
						m_parent.Presenter.RightSideWindowOpened = False
					End If
				ElseIf win.Equals(m_parent.popRightSideWindow) OrElse m_parent.popRightSideWindow.Contains(win) Then
					If m_parent.Presenter.LeftSideWindowOpened Then
						m_parent.Presenter.LeftSideWindowOpened = False
					End If
				ElseIf m_parent.Contains(win) Then
					If m_parent.Presenter.LeftSideWindowOpened Then
						m_parent.Presenter.LeftSideWindowOpened = False
					End If
					If m_parent.Presenter.RightSideWindowOpened Then
						m_parent.Presenter.RightSideWindowOpened = False
					End If
				Else
					'処理なし
				End If
			End If
			Return False
		End Function
	End Class

#End Region

End Class
