' Drives a registration form that shows per-index search parameters and a grid of figure/model
' slots, reading everything from unit data through UnitDataN, UnitDataS, GetUnitData and
' GetUnitFigure. Slots are flattened as indexNo * NumModel + modelNo and share the bModelCheck and
' bFigureCheck arrays with UpdateMessage, which turns them into one status message. InitControl
' sets captions and columns and must fill both check arrays before UpdateMessage runs.
' UpdateTargetData reloads the lists and sliders with _updateFlag raised so the selected index
' survives. Changing rotation, accuracy, stability or range while any model is registered clears
' every model flag. Entry/edit, cancel, change and delete events move between the index panel and
' the figure-register panel.
Imports FZ_CustomControl.ControlBase
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "初期設定"
	''' -------------------------------------------------------------------------------
	''' <summary>
	'''     コントロールの情報設定
	''' </summary>
	''' <remarks></remarks>
	''' <history>
	''' </history>
	''' -------------------------------------------------------------------------------
	Private Sub InitControl()

		' bColor is true only when image format 0 reports 2; it matters later only for the VGA
		' check.
		Dim bColor As Boolean = False
		' Stores the raw format value, not the Boolean, so other readers of cameraColor see the
		' same code GetImageFormat returned.
		UnitDataN("cameraColor") = GetImageFormat(0)
		If GetImageFormat(0) = 2 Then
			bColor = True
		End If

		'タブの設定
		Me.tabAuto.Text = GetText("AutoExtract")
        Me.tabParameter.Text = GetText("MessureParam")
		CType(Me.btnOK, System.Windows.Forms.Control).Text = GetText("OK")
		CType(Me.btnCancel, System.Windows.Forms.Control).Text = GetText("Cancel")
		Me.tabModel.Text = GetText("ModelRegist")

		'自動抽出タブの設定
		Me.grpPanelPage1.Location = New System.Drawing.Point(13, 5)
		Me.grpTurn1.TitleText = GetText("Rotation")

		'モデル選択の設定
		Dim i As Integer
		' Relabels rows that must already exist in listModel (NumModel of them). Text is the
		' localized word plus the row number, e.g. row 3 becomes GetText("Model") & "3".
		For i = 0 To NumModel - 1
			listModel.Items.Item(i).SubItems(0).Text = GetText("Model") & i
		Next
		clmModel.Text = GetText("Model")
        clmCenter.Text = GetText("Center")
		clmChar.Text = GetText("Chara")
		clmCorr.Text = GetText("Corr")
		clmRCand.Text = GetText("RCand")
		clmDCand.Text = GetText("VCand")

		'Index選択の設定
		With listIndex
			' ListView.Clear removes columns as well as items, so the columns are rebuilt here and
			' RefreshList later sees Count = 0 and recreates the NumIndex rows.
			.Clear()
			.View = View.Details
			' Key column 105 px and count column 48 px, both centered; the column order matches
			' SubItems(0) and SubItems(1) written by RefreshList.
			.Columns.Add(GetText("No") & ".", 105, System.Windows.Forms.HorizontalAlignment.Center)
			.Columns.Add(GetText("Count"), 48, System.Windows.Forms.HorizontalAlignment.Center)
			.FullRowSelect = True
		End With

		'画像サイズの取り出し
		Dim iWidth As Integer
		Dim iHeight As Integer
		' A return of 0 is taken as success. bColorVGA is set only on this path, when the image is
		' color and exactly 640 x 480. On the fallback path it stays as it was.
		If GetImageSize(0, iWidth, iHeight) = 0 Then
			UnitDataN("cameraWidth") = iWidth
			UnitDataN("cameraHeight") = iHeight
			If bColor And iWidth = 640 And iHeight = 480 Then
				bColorVGA = True
			End If
		Else
			'取得できなかった場合は、VGAサイズとする
			iWidth = 640
			iHeight = 480
			UnitDataN("cameraWidth") = iWidth
			UnitDataN("cameraHeight") = iHeight
		End If

		'文字列の表示
		Dim str As String
		str = UnitDataS("string")
        ' UnitDataS("string") holds three blocks of StringLength characters back to back, e.g.
        ' with StringLength 8 the blocks are chars 0–7, 8–15 and 16–23. A shorter string makes
        ' Substring throw ArgumentOutOfRangeException.
        string1.TextString = str.Substring(0, StringLength)
		string2.TextString = str.Substring(StringLength, StringLength)
        string3.TextString = str.Substring(StringLength * 2, StringLength)
        string1.Caption = GetText("lblstring0")
        string2.Caption = GetText("lblstring1")
        string3.Caption = GetText("lblstring2")

		'状態の更新
		Call UpdateAllModelState()
		Call UpdateAllFigureState()
        Call UpdateMessage()
		imgModel.Refresh()

	End Sub

	''' -------------------------------------------------------------------------------
	''' <summary>
	'''     設定データの更新
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	''' <history>
	''' </history>
	''' -------------------------------------------------------------------------------
	Public Overrides Function UpdateTargetData() As Integer

		'更新中
		_updateFlag = 1

		'各コントロールの更新
		If CInt(UnitDataN("rotation")) = 1 Then
			' Setting Checked can raise chkTurn1_CheckStateChanged. That handler may clear
			' bModelCheck using the bRegist value from before RefreshList runs.
			' UpdateAllModelState further down reloads the flags from unit data.
			chkTurn1.Checked = True
			grpTurn1.Enabled = True
		Else
			chkTurn1.Checked = False
			grpTurn1.Enabled = False
		End If

		'一覧の更新
		Call RefreshList()
		Call RefreshListParam()
		' Needs listIndex to have a focused item. Its index picks which NumModel slots
		' RefreshModelList shows.
		Call RefreshModelList(listIndex.FocusedItem.Index)
        '選択されていたパラメータの値を表示
        If _actibateFlag <> 0 Then
            ' Skipped on the first call, because _actibateFlag is only set to 1 at the end.
            ' Afterwards the sliders are reloaded from columns 1–3 of row paramIndex, so
            ' paramIndex must be a valid row of listParam.
            vsCorr.Value = Double.Parse(listParam.Items(paramIndex).SubItems(1).Text)
            vsRCand.Value = Double.Parse(listParam.Items(paramIndex).SubItems(2).Text)
            vsDCand.Value = Double.Parse(listParam.Items(paramIndex).SubItems(3).Text)
        End If

		'状態の更新
		Call UpdateAllModelState()
		Call UpdateAllFigureState()
		Call UpdateMessage()

		'文字列の表示
		Dim str As String
		str = UnitDataS("string")
        string1.TextString = str.Substring(0, StringLength)
		string2.TextString = str.Substring(StringLength, StringLength)
        string3.TextString = str.Substring(StringLength * 2, StringLength)

		' Invalidate queues a repaint of the main image rather than painting immediately.
		imgMain.Invalidate()

		'更新前に戻す
		_updateFlag = 0
		' Stays 1 from here on, so every later UpdateTargetData restores the slider values.
		_actibateFlag = 1

	End Function
#End Region

#Region "自動抽出の設定変更"
	''' -------------------------------------------------------------------------------
	''' <summary>
	'''     セッティング一括設定時　一括設定の変更
	''' </summary>
	''' <param name="sender">イベントソース</param>
	''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
	''' <remarks>
	''' </remarks>
	''' <history>
	''' </history>
	''' -------------------------------------------------------------------------------
	Private Sub cbAllSet_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAllSet.CheckStateChanged

		' In all-set mode the slider handlers write one value to every index. The per-row list and
		' the selected-character label are therefore disabled and hidden.
		If cbAllSet.Checked Then
			listParam.Enabled = False
			lblCharacter.Visible = False
		Else
			listParam.Enabled = True
			lblCharacter.Visible = True
		End If

	End Sub

	''' -------------------------------------------------------------------------------
	''' <summary>
	'''     セッティング一覧表示の更新
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' <history>
	''' </history>
	''' -------------------------------------------------------------------------------
    Private Sub RefreshListParam()

        '表示位置
        Dim iTopIndex As Integer
        ' TopItem must be non-null, so the list must already hold rows. The saved index is used
        ' after the rebuild to scroll back.
        iTopIndex = listParam.TopItem.Index

        '一覧表示をクリア
        listParam.Items.Clear()

        '文字列の取得
        Dim str0 As String
        str0 = UnitDataS("string")

        '更新中でなければ選択インデックスをリセット
        If _updateFlag <> 1 Then
            ' Outside UpdateTargetData the selected index is dropped to -1. During an update it is
            ' left alone so the current row stays the operating one.
            UnitDataN("operateIndexNo") = -1
        End If

        '各パラメータを取得
        Dim strCorr As String
        ' Each parameter string packs one 3-digit field per index. E.g. a correlation string
        ' beginning "070085" gives index 0 → 70 and index 1 → 85, since Integer.Parse drops the
        ' leading zero.
        strCorr = UnitDataS("lowerCorrelation")
        Dim strRCand As String
        strRCand = UnitDataS("roughCandidate")
        Dim strDCand As String
        strDCand = UnitDataS("detailCandidate")
        Dim i As Integer
        For i = 0 To NumIndex - 1
            'IndexKey
            Dim lvItem As ListViewItem
            ' Column 0 is the index's character from the key string, at position i, so the key
            ' string needs at least NumIndex characters.
            lvItem = New ListViewItem(str0.Substring(i, 1))
            '下限相関
            lvItem.SubItems.Add(Integer.Parse(strCorr.Substring(i * 3, 3)).ToString)
            '粗候補数
            lvItem.SubItems.Add(Integer.Parse(strRCand.Substring(i * 3, 3)).ToString)
            '詳細候補数
            lvItem.SubItems.Add(Integer.Parse(strDCand.Substring(i * 3, 3)).ToString)
            listParam.Items.Add(lvItem)
        Next

        ' Scrolls so that the row 16 below the saved top is visible. In a list showing that many
        ' rows, this brings the earlier scroll position back after Items.Clear reset it.
        listParam.EnsureVisible(iTopIndex + 16)

    End Sub

	''' -------------------------------------------------------------------------------
	''' <summary>
	'''     移動相関値の設定変更
	''' </summary>
	''' <param name="sender">イベントソース</param>
	''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
	''' <remarks>
	''' </remarks>
	''' <history>
	''' </history>
	''' -------------------------------------------------------------------------------
	Private Sub vsCorr_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vsCorr.ValueChanged

		' operateIndexNo is written before the value in both branches: -1 when all indices take
		' the value, paramIndex for one. The list text is then patched directly rather than
		' rebuilt from the parameter string.
		If cbAllSet.Checked Then
			UnitDataN("operateIndexNo") = -1
			UnitDataN("lowerCorrelation") = vsCorr.Value
			Dim i As Integer
			For i = 0 To NumIndex - 1
                listParam.Items(i).SubItems(1).Text = vsCorr.Value.ToString
			Next
		Else
			' Also runs when listParam_SelectedIndexChanged assigns vsCorr.Value, writing back the
			' value just read for paramIndex.
			UnitDataN("operateIndexNo") = paramIndex
			UnitDataN("lowerCorrelation") = vsCorr.Value
            listParam.Items(paramIndex).SubItems(1).Text = vsCorr.Value.ToString
		End If

	End Sub

	''' -------------------------------------------------------------------------------
	''' <summary>
	'''     粗移動での候補数の設定変更
	''' </summary>
	''' <param name="sender">イベントソース</param>
	''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
	''' <remarks>
	''' </remarks>
	''' <history>
	''' </history>
	''' -------------------------------------------------------------------------------
	Private Sub vsRCand_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vsRCand.ValueChanged

		' Same pattern as vsCorr, for the rough candidate count in column 2.
		If cbAllSet.Checked Then
			UnitDataN("operateIndexNo") = -1
			UnitDataN("roughCandidate") = vsRCand.Value
			Dim i As Integer
			For i = 0 To NumIndex - 1
                listParam.Items(i).SubItems(2).Text = vsRCand.Value.ToString
			Next
		Else
			' Single-index path: only row paramIndex's column 2 changes.
			UnitDataN("operateIndexNo") = paramIndex
			UnitDataN("roughCandidate") = vsRCand.Value
            listParam.Items(paramIndex).SubItems(2).Text = vsRCand.Value.ToString
		End If

	End Sub

	''' -------------------------------------------------------------------------------
	''' <summary>
	'''     細密度での候補数の設定変更
	''' </summary>
	''' <param name="sender">イベントソース</param>
	''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
	''' <remarks>
	''' </remarks>
	''' <history>
	''' </history>
	''' -------------------------------------------------------------------------------
	Private Sub vsDCand_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vsDCand.ValueChanged

		' Same pattern for the detail candidate count in column 3.
		If cbAllSet.Checked Then
			UnitDataN("operateIndexNo") = -1
			UnitDataN("detailCandidate") = vsDCand.Value
			Dim i As Integer
			For i = 0 To NumIndex - 1
                listParam.Items(i).SubItems(3).Text = vsDCand.Value.ToString
			Next
		Else
			' Single-index path: only row paramIndex's column 3 changes.
			UnitDataN("operateIndexNo") = paramIndex
			UnitDataN("detailCandidate") = vsDCand.Value
            listParam.Items(paramIndex).SubItems(3).Text = vsDCand.Value.ToString
		End If

	End Sub

	''' -------------------------------------------------------------------------------
	''' <summary>
	'''     セッティング一覧の選択変更
	''' </summary>
	''' <param name="sender">イベントソース</param>
	''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
	''' <remarks>
	''' </remarks>
	''' <history>
	''' </history>
	''' -------------------------------------------------------------------------------
	Private Sub listParam_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listParam.SelectedIndexChanged

        ' paramIndex changes only when the list itself has focus and a selection. Programmatic
        ' selection changes keep the old index, and any exception is swallowed.
        Try
            If listParam.Focused Then
                If listParam.SelectedIndices.Count <> 0 Then
                    For Each lvItem As ListViewItem In listParam.Items
                        If lvItem.Focused = True Then
                            paramIndex = lvItem.Index
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
        End Try

        '文字列の取得
        Dim strKey As String
        strKey = UnitDataS("string")
        ' paramIndex below 0 leaves the previous character label in place.
        If paramIndex >= 0 Then
            lblCharacter.Text = GetText("Chara2") & strKey.Substring(paramIndex, 1)
        End If

        '選択されていたパラメータの値を表示
        UnitDataN("operateIndexNo") = paramIndex
        vsCorr.Value = UnitDataN("lowerCorrelation")
        vsRCand.Value = UnitDataN("roughCandidate")
        vsDCand.Value = UnitDataN("detailCandidate")
        ' DataIdent appends the index as two digits, e.g. paramIndex 3 gives "lowerCorrelation03".
        vsCorr.DataIdent = "lowerCorrelation" & paramIndex.ToString("00")
        vsRCand.DataIdent = "roughCandidate" & paramIndex.ToString("00")
        vsDCand.DataIdent = "detailCandidate" & paramIndex.ToString("00")

	End Sub

#End Region

#Region "モデル・図形状態の取得"
	''' -------------------------------------------------------------------------------
	''' <summary>
	'''     モデル　登録状態の取得
	''' </summary>
	''' <param name="modelNo">モデルナンバー</param>
	''' <remarks></remarks>
	''' <history>
	''' </history>
	''' -------------------------------------------------------------------------------
	Private Function UpdateModelState(ByVal modelNo As Integer) As Boolean
		' A slot counts as registered only when the stored value is exactly 1. Any other number,
		' including 0 or 2, gives False.
		Dim value As Double
		Call GetUnitData(modelStateNo + modelNo, value)
		If value = 1 Then
			Return True
		Else
			Return False
		End If
	End Function

	''' -------------------------------------------------------------------------------
	''' <summary>
	'''     モデル　登録状態の更新
	''' </summary>
	''' <remarks></remarks>
	''' <history>
	''' </history>
	''' -------------------------------------------------------------------------------
	Private Sub UpdateAllModelState()
		' Walks every slot in the flattened grid. E.g. with NumModel 5, index 2 model 3 is slot
		' 13, read from unit data number modelStateNo + 13.
		For i As Int32 = 0 To NumIndex * NumModel - 1
			bModelCheck(i) = UpdateModelState(i)
		Next
	End Sub

	''' -------------------------------------------------------------------------------
	''' <summary>
	'''     図形　登録状態の更新
	''' </summary>
	''' <remarks></remarks>
	''' <history>
	''' </history>
	''' -------------------------------------------------------------------------------
	Private Sub UpdateAllFigureState()
		Dim str As String = ""
		' Unit data 10001 is read as a string with one character per slot, and "1" means a figure
		' is stored. It must be at least NumIndex * NumModel characters long, or str(i) throws.
		Call GetUnitData(10001, str)
		For i As Int32 = 0 To NumIndex * NumModel - 1
			If CStr(str(i)) = "1" Then
				bFigureCheck(i) = True
			Else
				bFigureCheck(i) = False
			End If
		Next
    End Sub

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     状態の更新
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub UpdateMessage()

        ' 0 means no slot has a figure. 1 means every slot with a figure also has a model. 2 means
        ' the first figure slot found without a model; the loop stops there. E.g. figures at slots
        ' 0 and 4 with a model only at 0: i = 0 sets 1, i = 4 sets 2 and exits.
        Dim iMsg As Integer = 0
        For i As Int32 = 0 To NumIndex * NumModel - 1
            If bFigureCheck(i) Then
                iMsg = 1
                If Not bModelCheck(i) Then
                    iMsg = 2
                    Exit For
                End If
            End If
        Next
        ' Cases 0 and 2 are shown in red bold with lblMessage2 hidden. Only case 1 uses the
        ' regular black style and shows lblMessage2.
        If iMsg = 0 Then
            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message1")
            lblMessage.Font = fontBold
            lblMessage2.Visible = False
        ElseIf iMsg = 1 Then
            lblMessage.ForeColor = Color.Black
            lblMessage.Text = GetText("Message3")
            lblMessage.Font = fontRegular
            lblMessage2.Visible = True
        ElseIf iMsg = 2 Then
            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold
            lblMessage2.Visible = False
        End If

    End Sub
#End Region

#Region "登録値変更イベント"

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     回転1の設定変更
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub chkTurn1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTurn1.CheckStateChanged
        ' Unlike the slider handlers below, there is no bInit check, so this also runs when
        ' UpdateTargetData sets Checked.
        If chkTurn1.Checked Then
            grpTurn1.Enabled = True
        Else
            grpTurn1.Enabled = False
        End If
        ' When any model is registered (bRegist from RefreshList), a rotation change invalidates
        ' every model. All flags are cleared and Message5 is shown without calling UpdateMessage.
        If bRegist Then
            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold
            lblMessage2.Visible = False
            For i As Int32 = 0 To NumIndex * NumModel - 1
                bModelCheck(i) = False
            Next
            imgModel.Refresh()
        End If
    End Sub

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     精度の設定変更
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub trkSeido1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkSeido1.ValueChanged
        ' Ignored until bInit is set, so loading values into the control does not clear
        ' registrations.
        If Not bInit Then Exit Sub

        ' Shows UnitDataN("stability") in lblStabValue, truncated to an integer by CInt.
        lblStabValue.Text = CInt(UnitDataN("stability")).ToString

        If bRegist Then
            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold
            lblMessage2.Visible = False
            For i As Int32 = 0 To NumIndex * NumModel - 1
                bModelCheck(i) = False
            Next
            imgModel.Refresh()
        End If
    End Sub

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     安定度の設定変更
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub trkStab_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkStab.ValueChanged
        If Not bInit Then Exit Sub

        ' Shows UnitDataN("accuracy") in lblSeidoValue, truncated to an integer.
        lblSeidoValue.Text = CInt(UnitDataN("accuracy")).ToString

        ' Same invalidation as the other registration parameters: every model flag is cleared and
        ' Message5 is forced.
        If bRegist Then
            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold
            lblMessage2.Visible = False
            For i As Int32 = 0 To NumIndex * NumModel - 1
                bModelCheck(i) = False
            Next
            imgModel.Refresh()
        End If
    End Sub

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     回転1の　回転範囲の設定変更
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub limTurnRange1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles limTurnRange1.ValueChanged
        If Not bInit Then Exit Sub

        ' A range change while models exist forces re-registration the same way.
        If bRegist Then
            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold
            lblMessage2.Visible = False
            For i As Int32 = 0 To NumIndex * NumModel - 1
                bModelCheck(i) = False
            Next
            imgModel.Refresh()
        End If
    End Sub

#End Region

#Region "登録変更イベント"

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     追加/編集/変更のイベント
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub figsetSetting_ModeChanged(ByVal sender As Object, ByVal e As FigEditModeEventArgs) Handles figsetSetting.ModeChanged
        ' Tab 2 is the model/region registration tab and tab 0 the inspection setting tab. Other
        ' tabs are ignored.
        If tcNormal.SelectedIndex = 2 Then
            'モデル,領域登録に関するイベント
            If rbRegion.Checked Then
                ' subNo tells imgMain which figure set to draw: the auto region or the auto model,
                ' chosen by the radio buttons.
                Me.imgMain.subNo = SUBNO_AUTREGION
            Else
                Me.imgMain.subNo = SUBNO_AUTOMODEL
            End If
            Call SetWindowToFigure(False)
            imgMain.Refresh()
            ' Normal mode means editing has ended (editMode 1). Action buttons are enabled only
            ' when figures exist: region mode allows only btnAutoRegion, model mode allows
            ' btnAutoModel and btnClearModel.
            If e.Mode = FigEditMode.Normal Then
                editMode = 1
                rbModel.Enabled = True
                rbRegion.Enabled = True
                btnAutoModel.Visible = True
                btnAutoRegion.Visible = True
                btnClearModel.Visible = True
                If rbRegion.Checked Then
                    If figsetSetting.FigCount > 0 Then
                        btnAutoRegion.Enabled = True
                    Else
                        btnAutoRegion.Enabled = False
                    End If
                    btnAutoModel.Enabled = False
                    btnClearModel.Enabled = False
                Else
                    If figsetSetting.FigCount > 0 Then
                        btnAutoModel.Enabled = True
                        btnClearModel.Enabled = True
                    Else
                        btnAutoModel.Enabled = False
                        btnClearModel.Enabled = False
                    End If
                    btnAutoRegion.Enabled = False
                End If
                Call SetWindowToFigure(False)
                imgMain.Refresh()
            Else
                '登録ステータスへ
                editMode = 0
                Me.imgMain.subNo = SUBNO_COMMON
                rbModel.Enabled = False
                rbRegion.Enabled = False
                btnAutoModel.Visible = False
                btnClearModel.Visible = False
                btnAutoRegion.Visible = False
                Call SetWindowToFigure(True)
                imgMain.Refresh()
            End If
        ElseIf tcNormal.SelectedIndex = 0 Then
            ' With figures present, a mismatch against the stored slot keeps the register panel
            ' open. A match returns to the index panel with the model image.
            If figsetSetting.FigCount <> 0 Then
                Dim bCheck As Boolean = True
                Call CheckFigureRegister(indexNo * NumModel + modelNo, figsetSetting, bCheck)
                If Not bCheck Then
                    grppnlRegister.Visible = True
                    grppnlIndex.Visible = False
                    imgMain.Visible = True
                    imgModel.Visible = False
                Else
                    grppnlRegister.Visible = False
                    grppnlIndex.Visible = True
                    imgMain.Visible = False
                    imgModel.Visible = True
                End If
            End If
            Call RefreshModelList(indexNo)
            imgModel.Refresh()
            ' An empty second column marks an unregistered slot. Only Entry is enabled then;
            ' otherwise only Edit and Delete are.
            If listModel.Items.Item(modelNo).SubItems(1).Text = "" Then
                btnEntry.Enabled = True
                btnEdit.Enabled = False
                btnDelete.Enabled = False
            Else
                btnEntry.Enabled = False
                btnEdit.Enabled = True
                btnDelete.Enabled = True
            End If
        End If
    End Sub

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     回転1の　回転角度の設定変更
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub valRotdeg_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' No Handles clause is attached here. When wired, it applies the same bInit gate and model
        ' invalidation as the other parameter handlers.
        If Not bInit Then Exit Sub

        If bRegist Then
            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold
            lblMessage2.Visible = False
            For i As Int32 = 0 To NumIndex * NumModel - 1
                bModelCheck(i) = False
            Next
            imgModel.Refresh()
        End If
    End Sub

#End Region

#Region "登録ボタン"

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     登録ボタンのイベント
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub btnInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click, btnEntry.Click
        ' Shared by Entry and Edit. The control enters edit mode with up to 8 figures bound to the
        ' slot indexNo * NumModel + modelNo. The register panel then replaces the index panel.
        figsetSetting.SwitchEditMode()
        figsetSetting.FigureMax = 8
        figsetSetting.DataIdentNum_Figure = indexNo * NumModel + modelNo
        grppnlRegister.Visible = True
        grppnlIndex.Visible = False
        imgMain.Visible = True
        imgModel.Visible = False
    End Sub

#End Region

#Region "削除ボタン"
    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     削除ボタンのイベント
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ' New Integer(4) makes five zero elements, and this zeroed figure is written to the slot.
        Dim figData As Integer() = New Integer(4) {}
        ' The slot number uses a literal 5 per index. It lines up with indexNo * NumModel +
        ' modelNo elsewhere only while NumModel is 5.
        SetUnitFigure((indexNo * 5) + modelNo, figData)

        bFigureCheck((indexNo * 5) + modelNo) = False
        bModelCheck((indexNo * 5) + modelNo) = False
        ' Both flags are cleared before the message is recomputed, so a deleted slot no longer
        ' counts as a figure missing its model.
        UpdateMessage()

        Call RefreshModelList(indexNo)
        imgModel.Refresh()
        btnEntry.Enabled = True
        btnEdit.Enabled = False
        btnDelete.Enabled = False

    End Sub

#End Region

#Region "登録キャンセル"

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     登録キャンセル時　ボタンのイベント
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub figsetSetting_FigureCanceled(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetSetting.FigureCanceled
        ' Only tab 0 reacts: the index panel and model image come back, and the stored figure is
        ' not touched.
        Select Case tcNormal.SelectedIndex

            Case 0 '検査設定
                grppnlRegister.Visible = False
                grppnlIndex.Visible = True
                imgMain.Visible = False
                imgModel.Visible = True
                Call RefreshModelList(indexNo)
                imgModel.Refresh()

        End Select

    End Sub

#End Region

#Region "登録OK"

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     図形登録の確定
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub figsetSetting_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetSetting.FigureChanged
        Select Case tcNormal.SelectedIndex

            ' On tab 2 the two slots just past the per-index grid hold the shared figures:
            ' NumIndex * NumModel for the region and the next one for the model.
            Case 2 'モデル登録

                If rbRegion.Checked Then
                    Dim figData As Integer() = New Integer(0) {}
                    figsetSetting.GetFigureData(figData)
                    SetUnitFigure((NumIndex * NumModel), figData)
                Else
                    Dim figData As Integer() = New Integer(0) {}
                    figsetSetting.GetFigureData(figData)
                    SetUnitFigure((NumIndex * NumModel) + 1, figData)
                End If

            Case 0
                Dim bCheck As Boolean = True
                Dim figData As Integer() = New Integer(0) {} '登録値
                ' The comparison runs before the restore. CheckFigureRegister only ever clears
                ' bCheck, so it starts True here.
                Call CheckFigureRegister(indexNo * NumModel + modelNo, figsetSetting, bCheck)
                Call CheckFigureRegisterMessage(indexNo * NumModel + modelNo, figsetSetting, bCheck, GetText("Message2"))

                ' A non-empty figure set marks the slot as having both figure and model. An empty
                ' set clears both and returns to the index panel.
                If figsetSetting.FigCount <> 0 Then
                    bFigureCheck(indexNo * NumModel + modelNo) = True
                    bModelCheck(indexNo * NumModel + modelNo) = True
                Else
                    bFigureCheck(indexNo * NumModel + modelNo) = False
                    bModelCheck(indexNo * NumModel + modelNo) = False
                    grppnlRegister.Visible = False
                    grppnlIndex.Visible = True
                    imgMain.Visible = False
                    imgModel.Visible = True
                    Call RefreshModelList(indexNo)
                    imgModel.Refresh()
                End If
        End Select

        ' Runs after either tab branch so the status text follows the flags just changed.
        UpdateMessage()

    End Sub

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     登録図形の一致確認
    ''' </summary>
    ''' <param name="figureNo">図形の番号</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub CheckFigureRegister(ByVal figureNo As Int32, ByRef figsetTarget As FigureSetControl, ByRef checkOK As Boolean)
        ' The first element's low 16 bits are taken from both arrays and must match. Then the
        ' first Ceiling(value / 4) elements are compared, e.g. 6 gives elements 0 and 1. checkOK
        ' is never set to True here.
        Dim figData As Integer() = New Integer(0) {} '登録値

        figsetTarget.GetFigureData(figData)
        Dim unitFigData As Integer() = New Integer(0) {}
        Dim iFigKind As Integer
        ' iFigKind is filled but the comparison uses only the arrays.
        GetUnitFigure(figureNo, iFigKind, unitFigData)

        ' Masking with &HFFFF keeps the low 16 bits, so upper bits in element 0 do not affect the
        ' match.
        Dim iFDKind As Integer = figData(0) And &HFFFF
        Dim iFCKind As Integer = unitFigData(0) And &HFFFF
        If iFDKind = iFCKind Then
            For i As Integer = 0 To CInt(Math.Ceiling(iFCKind / 4)) - 1
                If figData(i) <> unitFigData(i) Then
                    checkOK = False
                    Exit For
                End If
            Next
        Else
            checkOK = False
        End If

    End Sub

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     登録図形不一致時の復元とメッセージ表示
    ''' </summary>
    ''' <param name="figureNo">図形の番号</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub CheckFigureRegisterMessage(ByVal figureNo As Int32, ByRef figsetTarget As FigureSetControl, ByRef checkOK As Boolean, ByVal message As String)
        ' The control's data is read again here, but on a mismatch only the stored values are
        ' used.
        Dim figData As Integer() = New Integer(0) {} '登録値
        figsetTarget.GetFigureData(figData)
        Dim unitFigData As Integer() = New Integer(0) {}
        Dim iFigKind As Integer
        GetUnitFigure(figureNo, iFigKind, unitFigData)
        ' On mismatch the control is reset to the stored kind and data, then the caller's message
        ' is shown with an OK button.
        If checkOK = False Then
            figsetTarget.FigureKind = iFigKind
            figsetTarget.SetFigureData(unitFigData)
            MessageDialog.Show(message, GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub

#End Region

#Region "Indexと登録状態の一覧"

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     セッティングの更新
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub RefreshList()

        ' Rows are created once, after InitControl's Clear. Later calls only rewrite the text.
        If listIndex.Items.Count = 0 Then
            Dim i As Integer
            For i = 0 To NumIndex - 1
                Dim lvItem As ListViewItem
                lvItem = New ListViewItem("")
                lvItem.SubItems.Add("")
                Me.listIndex.Items.Add(lvItem)
            Next
        End If

        ' bRegist becomes True if any of the first NumIndex characters of modelNum is not "0". The
        ' parameter handlers use it to decide whether to invalidate models.
        bRegist = False

        Dim strKey As String
        strKey = UnitDataS("string")
        ' Also resets the operating index on every call, including during UpdateTargetData.
        UnitDataN("operateIndexNo") = -1
        Dim strRegist As String
        strRegist = UnitDataS("modelNum")
        Dim str As String = ""
        Dim iCount As Integer = 0
        GetUnitData(10001, str)

        ' Each index counts "1" characters in its own NumModel-wide window of the 10001 string.
        ' E.g. with NumModel 5, index 1 counts chars 5–9.
        For i As Int32 = 0 To NumIndex - 1
            If Not bRegist Then
                If strRegist(i).ToString <> "0" Then
                    bRegist = True
                End If
            End If

            listIndex.Items(i).SubItems(0).Text = strKey.Substring(i, 1)

            iCount = 0
            For j As Int32 = 0 To NumModel - 1
                If CStr(str(i * NumModel + j)) = "1" Then
                    iCount += 1
                End If
            Next
            listIndex.Items(i).SubItems(1).Text = iCount.ToString()

        Next

    End Sub

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     Index状態一覧の選択変更
    ''' </summary>
    '''  <param name="sender">イベントソース</param>
    '''  <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub listIndex_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listIndex.SelectedIndexChanged
        Try
            ' Only a focused list changes indexNo. It then deselects the old model row, resets
            ' modelNo to 0 and reloads listModel for the new index.
            If listIndex.Focused Then
                If listIndex.SelectedIndices.Count <> 0 Then
                    indexNo = listIndex.FocusedItem.Index
                End If

                listModel.Items(modelNo).Selected = False
                modelNo = 0
                imgModel.Refresh()
                Call RefreshModelList(indexNo)
            End If

            ' Runs even without focus so the current model row stays selected. DataIdent names the
            ' slot, e.g. index 2 model 0 with NumModel 5 gives "StrModel10".
            listModel.Items(modelNo).Focused = True
            listModel.Items(modelNo).Selected = True
            btnEntry.DataIdent = "StrModel" & (indexNo * NumModel + modelNo).ToString
            btnEdit.DataIdent = "StrModel" & (indexNo * NumModel + modelNo).ToString
        Catch ex As Exception
        End Try

        Try
            ' Same button rule as elsewhere: an empty column 1 allows only Entry, a filled one
            ' only Edit and Delete.
            If Me.listModel.Items.Item(modelNo).SubItems(1).Text = "" Then
                btnEntry.Enabled = True
                btnEdit.Enabled = False
                btnDelete.Enabled = False
            Else
                btnEntry.Enabled = False
                btnEdit.Enabled = True
                btnDelete.Enabled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "モデルの状態一覧"

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     モデル状態一覧の選択変更
    ''' </summary>
    '''  <param name="sender">イベントソース</param>
    '''  <param name="e">イベントデータを格納している　System.EventArgsｘに</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -------------------------------------------------------------------------------
    Private Sub listModel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listModel.SelectedIndexChanged

        ' Ignored unless the list has focus, so selection made by listIndex_SelectedIndexChanged
        ' does not come back through here.
        If listModel.Focused Then
            Try
                If listModel.SelectedIndices.Count <> 0 Then
                    modelNo = listModel.FocusedItem.Index
                    ' selectIndexNo receives the flattened slot number, e.g. index 1 model 2 with
                    ' NumModel 5 gives 7.
                    UnitDataN("selectIndexNo") = indexNo * NumModel + modelNo
                End If
                btnEntry.DataIdent = "StrModel" & (indexNo * NumModel + modelNo).ToString
                btnEdit.DataIdent = "StrModel" & (indexNo * NumModel + modelNo).ToString
				imgModel.Refresh()
            Catch ex As Exception
            End Try
            Try
                ' The Count check and the Try together keep an empty or short list from breaking
                ' the handler; the buttons then keep their previous state.
                If listModel.Items.Count <> 0 Then
                    If listModel.Items.Item(modelNo).SubItems(1).Text = "" Then
                        btnEntry.Enabled = True
                        btnEdit.Enabled = False
                        btnDelete.Enabled = False
                    Else
                        btnEntry.Enabled = False
                        btnEdit.Enabled = True
                        btnDelete.Enabled = True
                    End If
                End If
            Catch ex As Exception
            End Try
        End If

    End Sub

#End Region

End Class
