' Drives the model-list screen: it picks an index and a model slot, shows which slots hold a
' registered model, and prepares the figure-setting controls for entering or editing one. Choosing
' a row in listIndex sets indexNo and the page number and resets modelNo to 0, then
' RefreshModelList fills listModel from the stored model names and a per-slot registration flag
' string. Whether a row's coordinate column is empty then decides which of the Entry, Edit, Delete
' and point buttons are enabled. The Entry and Edit buttons store the slot address, switch to the
' settings view and call updateContrl to load that slot's values into the controls. Slot addresses
' are always indexNo * NumModel + modelNo, and the shared fields indexNo, modelNo, listFlg and
' pageChangeFlg carry the selection between these handlers.
Imports FZ_SYS_LIB.MVTEXT
Imports FZ_SysUtility
Imports FZ_CustomControl

Imports Classification3_SYS

Partial Public Class NormalForm
	Inherits ProcItemForm.ProcItemForm

#Region "フォーム・コントロール関係"

#Region "フォーム初期起動処理"

#End Region

#Region "起動時のセットアップ処理(上記イベント後の画面構成処理)"

#Region "○コントロールの状態設定"

	''' <summary>
	''' Sets up the figure panels from the stored parameters: graphicType 0 to 3 selects the cross,
	''' circle, rectangle or diamond group, and equalXY and midEmpty decide which size fields can be
	''' edited.
	''' </summary>
	Private Sub SetControlStatus()
		setInputTypeControl()
		' The outer and middle labels are shared by all four groups; adding a control to another
		' Controls collection takes it out of its old parent, so only the chosen group shows them.
		If UnitDataN("graphicType") = 0 Then
			grpCross.Controls.Add(lblOutSide)

			grpCross.Controls.Add(lblOutLen)
			grpCross.Controls.Add(lblOutLenX)
			grpCross.Controls.Add(lblOutLenY)

			grpCross.Controls.Add(lblMidSide)

			grpCross.Controls.Add(lblMidLen)
			grpCross.Controls.Add(lblMidLenX)
			grpCross.Controls.Add(lblMidLenY)

			lblOutLenY.Location = New Point(180, 31)
			lblMidLenY.Location = New Point(180, 102)

			grpCross.Visible = True
			grpCircle.Visible = False
			grpRectangle.Visible = False
			grpDiamond.Visible = False
		ElseIf UnitDataN("graphicType") = 1 Then
			' The circle group gets only the two side labels; the length labels stay in whichever
			' group held them before.
			grpCircle.Controls.Add(lblOutSide)
			grpCircle.Controls.Add(lblMidSide)

			grpCross.Visible = False
			grpCircle.Visible = True
			grpRectangle.Visible = False
			grpDiamond.Visible = False
		ElseIf UnitDataN("graphicType") = 2 Then
			grpRectangle.Controls.Add(lblOutSide)

			grpRectangle.Controls.Add(lblOutLen)
			grpRectangle.Controls.Add(lblOutLenX)
			grpRectangle.Controls.Add(lblOutLenY)

			grpRectangle.Controls.Add(lblMidSide)

			grpRectangle.Controls.Add(lblMidLen)
			grpRectangle.Controls.Add(lblMidLenX)
			grpRectangle.Controls.Add(lblMidLenY)

			lblOutLenY.Location = New Point(50, 57)
			lblMidLenY.Location = New Point(50, 128)

			grpCross.Visible = False
			grpCircle.Visible = False
			grpRectangle.Visible = True
			grpDiamond.Visible = False
		ElseIf UnitDataN("graphicType") = 3 Then
			grpDiamond.Controls.Add(lblOutSide)

			grpDiamond.Controls.Add(lblOutLen)
			grpDiamond.Controls.Add(lblOutLenX)
			grpDiamond.Controls.Add(lblOutLenY)

			grpDiamond.Controls.Add(lblMidSide)

			grpDiamond.Controls.Add(lblMidLen)
			grpDiamond.Controls.Add(lblMidLenX)
			grpDiamond.Controls.Add(lblMidLenY)

			lblOutLenY.Location = New Point(50, 57)
			lblMidLenY.Location = New Point(50, 128)

			grpCross.Visible = False
			grpCircle.Visible = False
			grpRectangle.Visible = False
			grpDiamond.Visible = True
		End If

		' Each middle-size field is capped at the matching outer size, so the middle figure cannot
		' be larger than the outer one.
		valCrossMidLenX.MaxValue = UnitDataN("crossOutLenX")
		valCrossMidLenY.MaxValue = UnitDataN("crossOutLenY")
		valCrossMidWidX.MaxValue = UnitDataN("crossOutWidX")
		valCrossMidWidY.MaxValue = UnitDataN("crossOutWidY")
		valCircleMidRadius.MaxValue = UnitDataN("circleOutRadius")
		valRectangleMidLenX.MaxValue = UnitDataN("rectangleOutLenX")
		valRectangleMidLenY.MaxValue = UnitDataN("rectangleOutLenY")
		valDiamondMidLenX.MaxValue = UnitDataN("diamondOutLenX")
		valDiamondMidLenY.MaxValue = UnitDataN("diamondOutLenY")


		' When X and Y are linked, every Y field takes its X value and is locked, so only the X
		' fields can be changed.
		If UnitDataN("equalXY") = 1 Then
			valCrossOutLenY.Value = UnitDataN("crossOutLenX")
			valCrossOutWidY.Value = UnitDataN("crossOutWidX")

			valCrossMidLenY.Value = UnitDataN("crossMidLenX")
			valCrossMidWidY.Value = UnitDataN("crossMidWidX")

			valRectangleOutLenY.Value = UnitDataN("rectangleOutLenX")
			valRectangleMidLenY.Value = UnitDataN("rectangleMidLenX")

			valDiamondOutLenY.Value = UnitDataN("diamondOutLenX")
			valDiamondMidLenY.Value = UnitDataN("diamondMidLenx")

			valCrossOutLenY.Enabled = False
			valCrossOutWidY.Enabled = False

			valCrossMidLenY.Enabled = False
			valCrossMidWidY.Enabled = False

			valRectangleOutLenY.Enabled = False
			valRectangleMidLenY.Enabled = False

			valDiamondOutLenY.Enabled = False
			valDiamondMidLenY.Enabled = False

		Else
			valCrossOutLenY.Enabled = True
			valCrossOutWidY.Enabled = True
			valRectangleOutLenY.Enabled = True
			valDiamondOutLenY.Enabled = True
			' midEmpty 0 locks the middle Y fields; the block below then sets the final enabled
			' state of all middle fields.
			valCrossMidLenY.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valCrossMidWidY.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valRectangleMidLenY.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valDiamondMidLenY.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)

		End If

		' This block runs after the one above and decides the final state: middle fields are
		' editable only when midEmpty is nonzero, and middle Y fields stay locked whenever X and Y
		' are linked.
		If UnitDataN("equalXY") = 1 Then
			valCrossMidLenX.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valCrossMidLenY.Enabled = False
			valCrossMidWidX.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valCrossMidWidY.Enabled = False

			valRectangleMidLenX.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valRectangleMidLenY.Enabled = False

			valDiamondMidLenX.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valDiamondMidLenY.Enabled = False

			valCircleMidRadius.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)

		Else
			valCrossMidLenX.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valCrossMidLenY.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valCrossMidWidX.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valCrossMidWidY.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)

			valRectangleMidLenX.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valRectangleMidLenY.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)

			valDiamondMidLenX.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)
			valDiamondMidLenY.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)

			valCircleMidRadius.Enabled = IIf(UnitDataN("midEmpty") = 0, False, True)

		End If

		' Warning labels and the figure caution text are cleared on every setup so messages from
		' an earlier slot do not remain.
		lblModelRegWarnMsg.Visible = False
		lblModelRegWarnMsg2.Visible = False
		figsetModel.CautionMessage = ""
	End Sub

#End Region

#End Region

#Region "フォーム内で発生するイベント・処理"

#Region "登録ボタン押下(btnEntry_Click,btnEdit_Click内で処理)"

	''' <summary>
	''' Handles both Entry and Edit: stores the slot address and update flag, sets the input type
	''' from the radio buttons, then switches from the list view to the settings view.
	''' </summary>
	Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntry.Click, btnEdit.Click

		' For example, with NumModel 8, index 2 and model 3 the target address is 2 * 8 + 3 = 19.
		SetUnitData("targetInnerNo", indexNo * NumModel + modelNo)			'編集対象アドレス設定
		SetUnitData("AssignInnerUnit", 1)														'更新フラグセット

		If rdoInputImage.Checked = True Then
			SetUnitData("inputType", 0)
		Else
			SetUnitData("inputType", 1)
		End If

		' Image input allows up to 8 figures and enables the OR/NOT option on the figure setting
		' control.
		If UnitDataN("inputType") = 0 Then
			figsetModel.FigureMax = 8
			figsetModel.OrNotEnabled = True
		End If

		' On pages after the first, the figure identifier is one higher than the slot address used
		' for targetInnerNo.
		If numPageNo.Value > 1 Then
			figsetModel.DataIdentNum_Figure = indexNo * NumModel + modelNo + 1						'図形設定オブジェクトの位置設定（インデックス番号・モデル番号イメージコマンド） 次ページの場合
		Else
			figsetModel.DataIdentNum_Figure = indexNo * NumModel + modelNo									'図形設定オブジェクトの位置設定（インデックス番号・モデル番号イメージコマンド）
		End If

		' The index panel is hidden and disabled while a model is being set, so the selection
		' cannot change during editing.
		grppnlIndex.Enabled = False
		grppnlIndex.Visible = False
		grpShowSetting.Visible = True

		setInputTypeControl()

		imgMain.Visible = True
		zoomMain.Visible = True
		imgModel.Visible = False
		grpPage.Visible = False

		' The sub-number is set before updateContrl loads the slot's values, and the warnings are
		' cleared before the final image refresh.
		setImageSubNo()

		updateContrl()

		lblModelRegWarnMsg.Visible = False
		lblModelRegWarnMsg2.Visible = False
		figsetModel.CautionMessage = ""
		imgMain.Refresh()
	End Sub

	''' <summary>
	''' Copies every stored parameter of the current slot into its control; any flag that is not 0.0
	''' turns into a checked box.
	''' </summary>
	Private Sub updateContrl()
		chkReverse.Checked = If(UnitDataN("reverse") <> 0.0, True, False)
		chkScale.Checked = If(UnitDataN("changeSize") <> 0.0, True, False)
		limScale.LowValue = UnitDataN("lowerChangeSize")
		limScale.UppValue = UnitDataN("upperChangeSize")
		chkHighSpeed.Checked = If(UnitDataN("highSpeedMode") <> 0.0, True, False)
		chkSubPixelAuto.Checked = If(UnitDataN("subPixelLevelAuto") <> 0.0, True, False)
		sldSubPixelLevel.Measurement = UnitDataN("subPixelLevel")
		' The stored maskSize value is used directly as the list position, so it must fall within
		' the combo box's item range.
		cmbMaskSize.SelectedIndex = UnitDataN("maskSize")
		chkModelEdgeAuto.Checked = If(UnitDataN("edgeLevelModelAuto") <> 0.0, True, False)
		sldEdgeLevelModel.Measurement = UnitDataN("edgeLevelModel")
		sldEdgeLengthLevel.Measurement = UnitDataN("edgeLengthLevel")

		' Only graphicType 0 to 3 change the radio buttons; any other value leaves them as they
		' were.
		Select Case UnitDataN("graphicType")
			Case 0
				rdoCross.Checked = True
				rdoCircle.Checked = False
				rdoRectangle.Checked = False
				rdoDiamond.Checked = False

			Case 1
				rdoCross.Checked = False
				rdoCircle.Checked = True
				rdoRectangle.Checked = False
				rdoDiamond.Checked = False

			Case 2
				rdoCross.Checked = False
				rdoCircle.Checked = False
				rdoRectangle.Checked = True
				rdoDiamond.Checked = False

			Case 3
				rdoCross.Checked = False
				rdoCircle.Checked = False
				rdoRectangle.Checked = False
				rdoDiamond.Checked = True
		End Select

		chkMidEmpty.Checked = If(UnitDataN("midEmpty") <> 0.0, True, False)
		valOffset.Value = UnitDataN("offset")
		valSmoothCount.Value = UnitDataN("smoothCount")

		' The same equalXY value drives the diamond, rectangle and cross link check boxes, so all
		' three always agree.
		chkDiamondEqualXY.Checked = If(UnitDataN("equalXY") <> 0.0, True, False)
		valDiamondOutLenX.Value = UnitDataN("diamondOutLenX")
		valDiamondOutLenY.Value = UnitDataN("diamondOutLenY")
		valDiamondMidLenX.Value = UnitDataN("diamondMidLenX")
		valDiamondMidLenY.Value = UnitDataN("diamondMidLenY")
		numFrontViewValue2.Value = UnitDataN("frontViewValue")
		numBackViewValue2.Value = UnitDataN("backViewValue")

		stdsetMidPosition.PositionX = UnitDataN("midPositionX")
		stdsetMidPosition.PositionY = UnitDataN("midPositionY")

		ValueSetControl1.Value = UnitDataN("turnAngle")

		chkRectangleEqualXY.Checked = If(UnitDataN("equalXY") <> 0.0, True, False)
		valRectangleOutLenX.Value = UnitDataN("rectangleOutLenX")
		valRectangleOutLenY.Value = UnitDataN("rectangleOutLenY")
		valRectangleMidLenX.Value = UnitDataN("rectangleMidLenX")
		valRectangleMidLenY.Value = UnitDataN("rectangleMidLenY")

		valCircleOutRadius.Value = UnitDataN("circleOutRadius")
		valCircleMidRadius.Value = UnitDataN("circleMidRadius")

		chkCrossEqualXY.Checked = If(UnitDataN("equalXY") <> 0.0, True, False)
		valCrossOutLenX.Value = UnitDataN("crossOutLenX")
		valCrossOutLenY.Value = UnitDataN("crossOutLenY")
		valCrossOutWidX.Value = UnitDataN("crossOutWidX")
		valCrossOutWidY.Value = UnitDataN("crossOutWidY")
		valCrossMidLenX.Value = UnitDataN("crossMidLenX")
		valCrossMidLenY.Value = UnitDataN("crossMidLenY")
		valCrossMidWidX.Value = UnitDataN("crossMidWidX")
		valCrossMidWidY.Value = UnitDataN("crossMidWidY")
		' Front and back view values are written to two pairs of controls, one pair here and one
		' with the diamond fields.
		numFrontViewValue.Value = UnitDataN("frontViewValue")
		numBackViewValue.Value = UnitDataN("backViewValue")

		chkShowInputImage.Checked = If(UnitDataN("showInputImage") <> 0.0, True, False)
		chkImageKind.Checked = If(UnitDataN("searchModelImage") <> 0.0, True, False)
		chkImageKind2.Checked = If(UnitDataN("searchSubModelImage") <> 0.0, True, False)

	End Sub

#End Region

#Region "モデルデータ削除(btnDelete_Click内で処理)"

	''' <summary>
	''' Clears the selected slot: resets the delete and input-type parameters, marks the slot
	''' unregistered, rebuilds the model list and returns the buttons to their empty-slot state.
	''' </summary>
	Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

		Dim BaseIndex(4) As Integer

		SetUnitData("deleteInnerUnit", 0)			'消去デフォルト

		'パラメータのデフォルト値設定
		SetUnitData("inputType", 0)
		' After the reset the radio buttons are matched to the stored input type.
		SetUnitData("inputTypeFlag", 0)
		If UnitDataN("inputType") = 0 Then
			rdoInputImage.Checked = True
			rdoCreateImage.Checked = False
		Else
			rdoInputImage.Checked = False
			rdoCreateImage.Checked = True
		End If

		'モデル登録ステータス設定
		bRegistCheck(indexNo * NumModel + modelNo) = False
		' The slot's entry in bRegistCheck is cleared just before RegistCheck runs.
		RegistCheck()

		'画面更新
		RefreshModelList(indexNo)
		imgModel.Refresh()

		' These button states match those used for a row with an empty coordinate column.
		btnEntry.Enabled = True
		btnEdit.Enabled = False
		btnDelete.Enabled = False

		btnRefPoint.Enabled = False
		btnDetectPoint.Enabled = False

	End Sub

#End Region

#Region "コントロールの値が変更された時のイベント(共通)"

	''' <summary>
	''' Runs in two Try blocks whose errors are swallowed: the first updates the selection only when
	''' the list has focus, the second refreshes the names and buttons on every change.
	''' </summary>
	Private Sub listIndex_SelectedIndexChanged( _
																				ByVal sender As System.Object, _
																				ByVal e As System.EventArgs _
																				) Handles listIndex.SelectedIndexChanged

		Dim intPageNo As Integer
		'処理1(複数行は同時に値を設定するため)
		Try
			'インデックスNoの取得とインデックス名称の設定
			If listIndex.Focused = True Then
				If listIndex.SelectedIndices.Count <> 0 Then
					indexNo = listIndex.FocusedItem.Index
					' Indices are shown 36 per page; for example index 40 lies on page Floor(40 /
					' 36) + 1 = 2, and the flag is raised before the page box moves there.
					If numPageNo.Value <> Math.Floor(indexNo / 36) + 1 Then indexNoPageChangeFlg = True
					numPageNo.Value = Math.Floor(indexNo / 36) + 1
				End If

				'モデルNo設定
				listModel.Items(modelNo).Selected = False
				' The old model row is deselected before modelNo is reset, so a new index always
				' starts at model 0.
				modelNo = 0

				'インデックス番号：ページ変更時に使用（ページ番号 * 画面表示数 + モデルNo）
				intPageNo = indexNo Mod 36
				' Index 40 gives 40 Mod 36 = 4, so indexNoInPage becomes 4 * SELECTMODEL_DIVISION
				' + 0.
				SetUnitData("indexNoInPage", intPageNo * SELECTMODEL_DIVISION + modelNo)

				'画面更新
				If pageChangeFlg = False Then imgModel.Refresh()
				' The image refresh is skipped while pageChangeFlg is set, but the model list is
				' still rebuilt for the new index.
				RefreshModelList(indexNo)
			End If

			' Runs even when the list is not focused, so the current model row is marked again
			' after any change.
			listModel.Items(modelNo).Focused = True
			listModel.Items(modelNo).Selected = True

		Catch ex As Exception

		End Try

		'処理2(1行づつ実行)
		Try
			' listFlg stays True while the name boxes are filled and is cleared after this Try,
			' even if it fails, because the Catch swallows the error.
			listFlg = True''2011-04-20 フラグ追加
			'インデックス名称表示・モデルNo表示
			skbIndex.DataIdent = "IndexName" & indexNo.ToString("000")																							'コントロールのDataIdent設定
			skbIndex.TextString = UnitDataS("IndexName" & indexNo.ToString("000"))															'コントロールの設定値セット
			' For index 0 the address equals modelNo, so both branches build the same key; index 2
			' with NumModel 8 and model 3 reads "ModelName019".
			If indexNo = 0 Then
				skbModel.TextString = UnitDataS("ModelName" & modelNo.ToString("000"))															'コントロールの設定値セット
			Else
				skbModel.TextString = UnitDataS("ModelName" & (indexNo * NumModel + modelNo).ToString("000"))		'コントロールの設定値セット
			End If

			'入力データの有無で、ボタン制御
			If listModel.Items(modelNo).SubItems(2).Text = "" Then
				' An empty coordinate column means no model is registered in the slot, so only
				' Entry is offered.
				btnEntry.Enabled = True
				btnEdit.Enabled = False
				btnDelete.Enabled = False

				btnRefPoint.Enabled = False
				btnDetectPoint.Enabled = False
			Else
				btnEntry.Enabled = False
				btnEdit.Enabled = True
				btnDelete.Enabled = True

				btnRefPoint.Enabled = True
				btnDetectPoint.Enabled = True
			End If

		Catch ex As Exception

		End Try

		' The slot address is stored again so that later reads of the input type refer to the
		' selected slot.
		listFlg = False'2011-04-20 フラグ追加
		'モデルデータNoに現在選択されているモデルNoを設定
		SetUnitData("targetInnerNo", indexNo * NumModel + modelNo)

		'パラメータ「入力タイプ」によるコントロールの制御(入力、登録、削除、イメージコマンドボタン)
		If UnitDataN("inputType") = 0 Then
			rdoInputImage.Checked = True
			rdoCreateImage.Checked = False
		Else
			rdoInputImage.Checked = False
			rdoCreateImage.Checked = True
		End If

	End Sub

	'右クリックメニュー
	Private Sub listIndex_Click( _
	ByVal sender As System.Object, _
	ByVal e1 As System.Windows.Forms.MouseEventArgs _
	) Handles listIndex.MouseClick
		' Shows a context menu holding the search parameter name for the clicked index row.
		Try
			' Only right-clicks are handled; any other button leaves the method at once.
			If e1.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

			' If no row is selected, SelectedIndices(0) throws and the empty Catch leaves the menu
			' unshown.
			Dim index As Integer = listIndex.SelectedIndices(0) 'MODIFY 2013-03-29
			' Index 5 gives "exeSearch005"; the ident is kept in a field so that paramName_Click
			' can jump to it later.
			_jumpIdent = "exeSearch" & index.ToString("000") 'MODIFY 2013-03-29
			Dim paramInfo As String = GetListedParameterName(_jumpIdent)
			Dim myContext As ContextMenu

			ContextParamName.MenuItems.Clear()
			' paramName is bound with Handles, so assigning the new menu item to it hooks that
			' item's click to paramName_Click.
			paramName = ContextParamName.MenuItems.Add(paramInfo)
			myContext = ContextParamName

			' Holding Shift adds two extra lines showing the data type and the ident.
			If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
				Dim debug1 As String = String.Format("DataType : {0}", "None")
				Dim debug2 As String = String.Format("DataIdent : {0}", _jumpIdent)
				ContextParamName.MenuItems.Add(debug1)
				ContextParamName.MenuItems.Add(debug2)
			End If

			' The menu opens at the click point in listIndex coordinates.
			myContext.Show(listIndex, New Point(e1.X, e1.Y))

		Catch
		End Try
	End Sub
	Private Sub paramName_Click( _
	ByVal sender As System.Object, _
	ByVal e As System.EventArgs _
	) Handles paramName.Click
		JumpToParameterList(_jumpIdent)
	End Sub
	''' <summary>
	''' The selection and button logic runs only when listModel has focus; the model name, slot
	''' address and radio buttons update on every change.
	''' </summary>
	Private Sub listModel_SelectedIndexChanged( _
																					ByVal sender As System.Object, _
																					ByVal e As System.EventArgs _
																					) Handles listModel.SelectedIndexChanged

		'モデルNo取得とモデル名称(スライダー)の設定
		listFlg = True'2011-04-20 フラグ追加
		If listModel.Focused = True Then
			Try
				If listModel.SelectedIndices.Count <> 0 Then
					modelNo = listModel.FocusedItem.Index
				End If
				
				'インデックス番号：ページ変更時に使用（ページ番号 * 画面表示数 + モデルNo）
				Dim intPageNo As Integer = indexNo Mod 36
				' Uses the same page-relative formula as the index list, with the newly chosen
				' model number.
				SetUnitData("indexNoInPage", intPageNo * SELECTMODEL_DIVISION + modelNo)
				
				'画面更新
				If pageChangeFlg = False Then imgModel.Refresh()
			Catch ex As Exception

			End Try

			'入力データの有無で、ボタン制御
			Try
				' The count check skips button updates while the list is still empty.
				If listModel.Items.Count <> 0 Then
					If listModel.Items(modelNo).SubItems(2).Text = "" Then
						btnEntry.Enabled = True
						btnEdit.Enabled = False
						btnDelete.Enabled = False

						btnRefPoint.Enabled = False
						btnDetectPoint.Enabled = False
					Else
						btnEntry.Enabled = False
						btnEdit.Enabled = True
						btnDelete.Enabled = True

						btnRefPoint.Enabled = True
						btnDetectPoint.Enabled = True
					End If
				End If
			Catch ex As Exception

			End Try

		End If

		'モデル名称(選択中のコントロールデータ)
		If indexNo = 0 Then
			' Same key rule as in the index handler: index 0 uses the model number alone.
			skbModel.TextString = UnitDataS("ModelName" & modelNo.ToString("000"))								'コントロールの設定値セット
		Else
			skbModel.TextString = UnitDataS("ModelName" & (indexNo * NumModel + modelNo).ToString("000"))		'コントロールの設定値セット
		End If

		'モデルデータNoに現在選択されているモデルNoを設定
		listFlg = False'2011-04-20 フラグ追加
		' The slot address is stored before the input type is read for the radio buttons.
		SetUnitData("targetInnerNo", indexNo * NumModel + modelNo)

		'パラメータ「入力タイプ」によるコントロールの制御(入力、登録、削除、イメージコマンドボタン)
		If UnitDataN("inputType") = 0 Then
			' Radio buttons follow the stored input type: 0 selects image input and any other
			' value selects created image.
			rdoInputImage.Checked = True
			rdoCreateImage.Checked = False
		Else
			rdoInputImage.Checked = False
			rdoCreateImage.Checked = True
		End If
	End Sub

#End Region

#Region "共通条件表示（項目）の表示更新処理"

	''' <summary>
	''' Rebuilds the model rows for the given index: it writes the model names, fills the coordinate
	''' column for each registered slot, and puts the count of registered slots in the index list.
	''' </summary>
	Private Sub RefreshModelList(ByVal index As Integer)

		Dim BaseIndex(0) As Integer
		Dim detNo As Integer
		Dim lvwItem As ListViewItem
		Dim strInitialTbl As String = ""
		Dim strItemNmWk As String = ""
		Dim setCntDet As Integer = 0

		'モデル数だけリストに追加
		If listModel.Items.Count = 0 Then
			' Rows are created only once, when the list is empty; later calls just overwrite the
			' texts of the existing NumModel rows.
			For detNo = 0 To NumModel - 1
				lvwItem = New ListViewItem
				listModel.Items.Add(lvwItem)
				' Column 0 holds the model number, column 1 the name and column 2 the coordinates,
				' which the handlers test for emptiness.
				listModel.Items(detNo).Text = detNo											'モデルNo登録
				strItemNmWk = UnitDataS("ModelName" & detNo.ToString("000"))				'モデル名称取得
				lvwItem.SubItems.Add(strItemNmWk)													'モデル名称登録
				lvwItem.SubItems.Add("")																	'座標
			Next
		End If

		'編集エリア情報をセット
		'編集エリアフラグ
		GetUnitData(10002, strInitialTbl)

		'エリア内モデル数
		setCntDet = 0

		' GetUnitData(10002) fills strInitialTbl with one flag character per slot; a "1" at
		' position index * NumModel + detNo marks that slot as registered.
		For detNo = 0 To NumModel - 1
			'モデル名称表示(初期表示)
			If index = 0 Then
				' Index 0 uses detNo alone as the key number, which equals the general formula
				' when index is 0.
				listModel.Items(detNo).SubItems(1).Text = UnitDataS("ModelName" & detNo.ToString("000"))
			Else
				listModel.Items(detNo).SubItems(1).Text = UnitDataS("ModelName" & (index * NumModel + detNo).ToString("000"))
			End If

			''対象のモデルデータがあればリストに座標を追加
			If strInitialTbl(index * NumModel + detNo) = "1" Then
				' The detection and edit addresses are set to this slot before its position values
				' are read below.
				SetUnitData("targetDetNo", index * NumModel + detNo)				'検出アドレス設定
				SetUnitData("targetInnerNo", index * NumModel + detNo)				'編集対象アドレス設定

				If UnitDataN("inputTypeFlag") = 0 Then
					' inputTypeFlag 0 shows the detection position and any other value shows the
					' middle position; CInt rounds each value to the nearest integer, so 12.6
					' becomes 13.
					listModel.Items(detNo).SubItems(2).Text = _
					"(" & _
					CInt(UnitDataN("detectionPosX")).ToString & "," & _
					CInt(UnitDataN("detectionPosY")).ToString & _
					")"
				Else
					listModel.Items(detNo).SubItems(2).Text = _
					"(" & _
					CInt(UnitDataN("midPositionX")).ToString & "," & _
					CInt(UnitDataN("midPositionY")).ToString & _
					")"
				End If

				' The count of registered slots goes to column 2 of the index row, and bRegist is
				' set once any slot is registered.
				setCntDet = setCntDet + 1
				bRegist = True

				''以前の登録の名残であれば空欄にする
			Else
				' Unregistered slots get an empty column so no coordinates from an earlier
				' registration stay shown.
				listModel.Items(detNo).SubItems(2).Text = ""
			End If
		Next

		'全体画面にエリア内モデル数を設定
		listIndex.Items(index).SubItems(2).Text = setCntDet.ToString
	End Sub

#End Region

#End Region

#End Region

End Class
