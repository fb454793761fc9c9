' Keeps two list views, one row per index and one slot per model within that index, in step with a
' paged thumbnail image (imgModel) and the page spinner, through the shared fields indexNo,
' modelNo and the page flags, and writes the current choice to the unit as "indexNoInPage".
' RefreshModelList reads the registration mask from the common region and fills each model slot's
' position text. Whether that text is empty decides if Entry or Edit/Delete is enabled.
' Figure-control events compare the edited figure with the unit's stored figure, and restore the
' stored one with a warning when they differ. Search-parameter handlers run only after bInit is
' set; when bRegist is set they clear every bModelCheck flag and show a red warning.
Option Explicit On
Option Strict On

'****************************************************************
' NormalForm.vb
'　　正規処理用フォーム(Ver.0.9.4)
'****************************************************************

Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " 定数・変数宣言 "

    '共通領域SubNo

    'SelectModel分割数(advSampleの位置情報のIndexをとる)

#End Region

#Region " フォームイベント "

    '====================================================================
    ' リストIndex選択処理
    '--------------------------------------------------------------------
    ' 機能:リストIndexが選択された時の処理
    ' 備考:IndexのProcItem単位で処理が発生する
    '====================================================================
    Private Sub listIndex_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listIndex.SelectedIndexChanged
        ' Indexが選択されたときに対応するモデル情報をセットする

        Try
            ' Only a user selection made while the index list has focus moves indexNo. Selection
            ' changes made in code while another control has focus skip straight to re-selecting
            ' the model slot.
            If listIndex.Focused Then
                'インデックス情報が選択された場合
                If Not listIndex.SelectedIndices.Count = 0 Then
                    ' FocusedItem rather than SelectedIndices gives the clicked row; the Count
                    ' check above makes sure some row is really selected.
                    indexNo = listIndex.FocusedItem.Index
                    ' The page holding an index is Floor(indexNo / 36) + 1, for example index 40
                    ' is on page 2. The flag is raised before the spinner moves so RefreshDisp,
                    ' reached through numPageNo_ValueChanged, skips its own image refresh.
                    If Not numPageNo.Value = Math.Floor(indexNo / 36) + 1 Then
                        indexNoPageChangeFlg = True
                    End If
                    numPageNo.Value = Math.Floor(indexNo / 36) + 1
                End If
                'モデルリストの選択を解除して0をセット
                Me.listModel.Items(modelNo).Selected = False
                ' A newly chosen index always starts on its first model slot; the old slot is
                ' deselected first, while modelNo still points at it.
                modelNo = 0

                ' The position within the page is indexNo Mod 36; for index 40 the unit gets 4 *
                ' SELECTMODEL_DIVISION + modelNo.
                Dim bufInt As Integer = indexNo Mod 36
                set_UnitDataN("indexNoInPage", bufInt * SELECTMODEL_DIVISION + modelNo)
                ' pageChangeFlg is True only while a page button is running, and those buttons
                ' refresh through RefreshDisp themselves.
                If pageChangeFlg = False Then
                    'ページめくり中でなければRefresh
                    imgModel.Refresh()
                End If
                ' Rebuilds the model slots for the new index, which also resets the
                ' Entry/Edit/Delete DataIdent values.
                RefreshModelList(indexNo)
            End If
            'モデルリストの選択をフォーカス
            listModel.Items(modelNo).Focused = True
            'モデルリストの選択をセット
            listModel.Items(modelNo).Selected = True
        Catch ex As Exception

        End Try


        ' Runs whether or not the list had focus, so the button state always follows the slot now
        ' selected; if the slot cannot be read, the handler just returns.
        Try
            ' An empty position column means no model is registered in this slot, so only Entry
            ' makes sense; otherwise only Edit and Delete do.
            If listModel.Items(modelNo).SubItems(1).Text = "" Then
                Me.btnEntry.Enabled = True
                Me.btnEdit.Enabled = False
                Me.btnDelete.Enabled = False
            Else
                Me.btnEntry.Enabled = False
                Me.btnEdit.Enabled = True
                Me.btnDelete.Enabled = True
            End If

        Catch ex As Exception
            Exit Sub

        End Try


    End Sub

    '====================================================================
    ' リストModel選択処理
    '--------------------------------------------------------------------
    ' 機能:リストModelが選択された時の処理
    ' 備考:ModelのProcItem単位で処理が発生する
    '====================================================================
    Private Sub listModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listModel.SelectedIndexChanged
        ' Only user selection while the model list has focus is handled; items selected in code
        ' from elsewhere are ignored here.
        If listModel.Focused Then
            'MODEL選択時側の選択
            Try
                If Not listModel.SelectedIndices.Count = 0 Then
                    ' modelNo is kept when the selection was just cleared (SelectedIndices empty),
                    ' so the old slot stays current.
                    modelNo = listModel.FocusedItem.Index
                End If
                Dim bufInt As Integer = indexNo Mod 36
                set_UnitDataN("indexNoInPage", bufInt * SELECTMODEL_DIVISION + modelNo)
                If pageChangeFlg = False Then
                    'ページめくり中でなければRefresh
                    imgModel.Refresh()
                End If
                ' The three buttons share one identifier: "model" followed by the global slot
                ' number indexNo * NumModel + modelNo. For example, if NumModel is 5, index 2 slot
                ' 1 gives "model11".
                Me.btnEntry.DataIdent = "model" + CStr(indexNo * NumModel + modelNo)
                Me.btnEdit.DataIdent = "model" + CStr(indexNo * NumModel + modelNo)
                Me.btnDelete.DataIdent = "model" + CStr(indexNo * NumModel + modelNo)
            Catch ex As Exception

            End Try
            Try
                ' The Count check guards the item lookup on an empty list before choosing which
                ' buttons to enable.
                If Not listModel.Items.Count = 0 Then
                    If listModel.Items(modelNo).SubItems(1).Text = "" Then
                        Me.btnEntry.Enabled = True
                        Me.btnEdit.Enabled = False
                        Me.btnDelete.Enabled = False
                    Else
                        Me.btnEntry.Enabled = False
                        Me.btnEdit.Enabled = True
                        Me.btnDelete.Enabled = True
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    '====================================================================
    ' リストModel更新処理
    '--------------------------------------------------------------------
    ' 機能:リストModelを更新する
    ' 備考:
    '====================================================================
    Private Sub RefreshModelList(ByVal index As Integer)
        ' Each character of the common-region string is one model slot across all indexes; "1"
        ' marks a registered slot.
        Dim i As Integer
        Dim str As String = ""
        Dim registCount As Integer

        'レジスト情報を取得
        GetUnitData(SUBNO_COMMON_REGION, str)

        '登録数のカウント
        registCount = 0
        ' 5の倍数(5:最大Model数)
        For i = 0 To (NumModel - 1)
            'マスク情報を判定し
            'ON   ExtractDetectionParamsNで検出MODEL設定
            'OFF  次の検出モデルを設定
            If str.Chars(index * NumModel + i) = "1" Then
                '検出MODEL設定
                set_UnitDataN("targetDetNo", index * NumModel + i)

                '検出位置
                listModel.Items(i).SubItems(1).Text = _
                    "(" + CStr(CInt(get_UnitDataN("detectionPosX"))) + "," + _
                    CStr(CInt(get_UnitDataN("detectionPosY"))) + ")"

                ' Counts registered slots of this index for the index row's second column.
                registCount = registCount + 1

                ' bRegist is only ever set to True here. Once any registered model has been
                ' listed, later parameter changes start showing the re-registration warning.
                bRegist = True

            Else
                'リストの図形表示をクリアする
                listModel.Items(i).SubItems(1).Text = ""

            End If
        Next i

        'Index目次データの各行にModel登録数を反映する
        listIndex.Items(index).SubItems(1).Text = registCount.ToString()
        ' Uses the fields indexNo and modelNo rather than the index parameter, so callers set
        ' indexNo before calling. Every shown caller passes indexNo itself.
        Me.btnEntry.DataIdent = "model" + CStr(indexNo * NumModel + modelNo)
        Me.btnEdit.DataIdent = "model" + CStr(indexNo * NumModel + modelNo)
        Me.btnDelete.DataIdent = "model" + CStr(indexNo * NumModel + modelNo)

    End Sub

    '====================================================================
    ' 登録ボタンクリック処理
    '--------------------------------------------------------------------
    ' 機能:登録ボタンクリック時の処理
    ' 備考:
    '====================================================================
    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    '====================================================================
    ' リストModelフォーカス消失処理
    '--------------------------------------------------------------------
    ' 機能:リストModelからフォーカスが消失した時の処理
    ' 備考:
    '====================================================================
    Private Sub listModel_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listModel.LostFocus

    End Sub

    '====================================================================
    ' Figure設定コントロールボタン押下処理
    '--------------------------------------------------------------------
    ' 機能:Figure設定コントロールのボタン押下時の処理
    ' 備考:
    '====================================================================
    Private Sub figsetSetting_FigureCanceled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetSetting.FigureCanceled

        '登録呼び出し時のページを取得
        Select Case tcNormal.SelectedIndex

            '正規処理
            Case 0
                ' 検出モデル一覧側の表示を元に戻す
                grppnlRegister.Visible = False
                ' Cancelling restores the list layout hidden while the register panel was open,
                ' then re-reads the slots so the list matches the unit.
                grppnlIndex.Visible = True
                grppnlIndex.Enabled = True
                imgMain.Visible = False
                imgModel.Visible = True
                grpPage.Visible = True
                RefreshModelList(indexNo)
        End Select

    End Sub


    '====================================================================
    ' Figure設定コントロール図形確定処理
    '--------------------------------------------------------------------
    ' 機能:Figure設定コントロールで図形が確定した時の処理
    ' 備考:検出MODEL情報に値が登録されている場合のみ、登録情報を設定する
    '====================================================================
    Private Sub figsetSetting_FigureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetSetting.FigureChanged

        ' Starts True because CheckFigureRegister can only clear it.
        Dim figureRegistCheck As Boolean

        figureRegistCheck = True

        '登録呼び出し時のページを取得
        Select Case tcNormal.SelectedIndex

            '正規処理ページ
            Case 0

                ' On pages after the first, the figure number compared is one higher than the slot
                ' number. For example, if NumModel is 5, index 40 slot 2 compares figure 202,
                ' while index 3 slot 2 on page 1 compares figure 17.
                If numPageNo.Value > 1 Then
                    CheckFigureRegister(indexNo * NumModel + modelNo + 1, figsetSetting, figureRegistCheck)
                    ' Runs after the check and, if the figures differ, puts the unit's figure back
                    ' into the control and shows Message2.
                    CheckFigureRegisterMessage( _
                        indexNo * NumModel + modelNo + 1, figsetSetting, _
                        figureRegistCheck, GetText("Message2"))
                Else
                    CheckFigureRegister(indexNo * NumModel + modelNo, figsetSetting, figureRegistCheck)
                    CheckFigureRegisterMessage( _
                        indexNo * NumModel + modelNo, figsetSetting, _
                        figureRegistCheck, GetText("Message2"))

                End If

                'Figureが設定されている場合
                If figsetSetting.FigCount <> 0 Then

                    ' A figure is present, so the slot is flagged as having both a figure and a
                    ' valid model.
                    bFigureCheck(indexNo * NumModel + modelNo) = True
                    bModelCheck(indexNo * NumModel + modelNo) = True

                    ' Figureが設定されていない場合
                Else
                    ' With no figure left, the slot flags are cleared and the register panel is
                    ' closed, returning to the index/model list.
                    bFigureCheck(indexNo * NumModel + modelNo) = False
                    bModelCheck(indexNo * NumModel + modelNo) = False

                    '画面構成切り替え
                    Me.grppnlRegister.Visible = False
                    Me.grppnlIndex.Visible = True
                    Me.grppnlIndex.Enabled = True
                    Me.imgMain.Visible = False
                    Me.imgModel.Visible = True
                    Me.grpPage.Visible = True

                End If

                ' Runs for both outcomes, so the position column and button-driving text reflect
                ' the unit after the change.
                RefreshModelList(indexNo)

                Me.imgModel.Refresh()

            ' The second tab always compares against the single fixed figure number 36 * NumModel
            ' and warns with Message6.
            Case 1

                '図形が確定した場合、36*NumModel番目の図形を上書きする
                CheckFigureRegister(36 * NumModel, figsetSetting, figureRegistCheck)
                CheckFigureRegisterMessage(36 * NumModel, figsetSetting, figureRegistCheck, GetText("Message6"))

        End Select


        ' Runs for every tab, including tabs that match neither case.
        UpdateMessage()

    End Sub

    '====================================================================
    ' Figure設定コントロール図形存在チェック処理
    '--------------------------------------------------------------------
    ' 機能:Figure設定コントロールに図形が存在するかチェックする
    '====================================================================
    Private Sub CheckFigureRegister(ByVal figureNo As Integer, _
                                    ByRef figsetTarget As FigureSetControl, _
                                    ByRef checkOK As Boolean)
        ' One-element buffers passed to the figure readers; their first word carries the figure
        ' count.
        Dim figData(0) As Integer
        Dim unitfig(0) As Integer
        Dim fig1Count As Integer
        Dim fig2Count As Integer
        Dim i As Integer
        Dim kind As Integer

        'figureCoontarolの情報を取得
        figsetTarget.GetFigureData(figData)

        'ユニットの情報を取得
        GetUnitFigure(figureNo, kind, unitfig)

        '図形数比較  ー16bit指定文字、図形の本数情報を比較
        fig1Count = figData(0) And 65535
        ' Only the low 16 bits of the first word hold the count, so bits above them do not affect
        ' the comparison.
        fig2Count = unitfig(0) And 65535

        ' Different counts fail at once; equal counts then compare Ceiling(count / 4) words,
        ' starting with the count word. For example, a count of 6 compares words 0 and 1, and a
        ' count of 0 compares nothing and leaves checkOK unchanged.
        If fig1Count = fig2Count Then
            For i = 0 To CInt(Math.Ceiling(fig2Count / 4)) - 1
                If figData(i) <> unitfig(i) Then
                    ' checkOK is only ever lowered, never raised, so one failing word is enough
                    ' and the caller's starting True must come from the caller.
                    checkOK = False
                    Exit For
                End If
            Next i
        Else
            checkOK = False
        End If

    End Sub

    '====================================================================
    ' Figure設定コントロール図形存在チェックメッセージ処理
    '--------------------------------------------------------------------
    ' 機能:Figure設定コントロールに図形が存在するかチェックする
    '      失敗時にはメッセージを表示する
    '====================================================================
    Private Sub CheckFigureRegisterMessage(ByVal figureNo As Integer, _
                                           ByRef figsetTarget As FigureSetControl, _
                                           ByVal checkOK As Boolean, _
                                           ByVal message As String)
        ' Reads both sides again rather than reusing CheckFigureRegister's buffers, so it can be
        ' called with any checkOK value.
        Dim figData(0) As Integer
        Dim unitfig(0) As Integer
        ' Filled by GetUnitFigure and applied to the control before the figure data when the check
        ' failed.
        Dim kind As Integer

        'figureCoontarolの情報を取得
        figsetTarget.GetFigureData(figData)

        'ユニットの情報を取得
        GetUnitFigure(figureNo, kind, unitfig)

        'チェック結果がNGの場合
        If checkOK = False Then

            '実際の図形情報を表示し直す
            ' 図形種別
            figsetTarget.FigureKind = kind

            ' 図形情報
            figsetTarget.SetFigureData(unitfig)

            'メッセージを表示
            MessageDialog.Show(message, GetText("MsgboxTitle"), MessageBoxButtons.OK)

        End If

    End Sub

    '====================================================================
    ' 左右ラジオボタンON/OFF処理
    '--------------------------------------------------------------------
    ' 機能:左右のラジオボタンがON/OFFされた時の処理
    ' 備考:左右「出なし」、平行度「指定」の場合は「指定」が出来ない為、左右OFFにする
    '====================================================================
    Private Sub rdoSou1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSou1.CheckedChanged

        ' 初期化が行われている場合のみ処理を行う
        If Not bInit Then
            ' Changes made while bInit is False, such as during setup, do nothing here.
            Exit Sub
        End If

        Dim i As Integer

        If rdoSou1.Checked = False Then
            ' bInit is cleared while this handler changes other controls, so their handlers that
            ' check bInit return early. It is set again below.
            bInit = False

            '検索角度指定のコピー
            limTurnRange2.LowValue = limTurnRange1.LowValue
            ' Carries the angle range from the first page's control to the second page's before
            ' that page is shown.
            limTurnRange2.UppValue = limTurnRange1.UppValue

            '平行度検索を行う
            rdoKei2.Checked = True

            '検索角度指定のチェックON
            grpPanelPage1.Visible = False
            ' Switches to the second parameter page and forces angle search on; chkTurn2 is
            ' locked, so the range cannot be turned off there.
            grpPanelPage2.Visible = True
            chkTurn1.Checked = True
            chkTurn2.Checked = True
            chkTurn2.Enabled = False

            bInit = True

        End If

        ' Any parameter change after a model has been listed invalidates all registrations:
        ' warning Message5 in bold red, lblMessage2 hidden, and every slot's bModelCheck cleared.
        If bRegist Then

            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold

            lblMessage2.Visible = False

            '登録フラグをすべて false にする
            For i = 0 To (NumIndex * NumModel - 1)
                ' Covers every slot of every index, NumIndex * NumModel entries, not just the
                ' current page.
                bModelCheck(i) = False
            Next i

            ' Redraws the thumbnails so they reflect the cleared flags.
            Me.imgModel.Refresh()

        End If

    End Sub

    '====================================================================
    ' ネジ検索チェックボックスON/OFF処理
    '--------------------------------------------------------------------
    ' 機能:ネジ検索チェックボックスがON/OFFされた時の処理
    '====================================================================
    Private Sub chkSerch1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSerch1.CheckStateChanged

        ' 初期化が行われている場合のみ処理を行う
        If Not bInit Then
            Exit Sub
        End If

        ' Same invalidation as the other parameter handlers: red warning, all bModelCheck flags
        ' cleared, image redrawn.
        If bRegist Then

            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold

            lblMessage2.Visible = False

            '登録フラグをすべて false にする
            For i As Integer = 0 To (NumIndex * NumModel - 1)
                bModelCheck(i) = False
            Next i
            Me.imgModel.Refresh()

        End If

    End Sub

    '====================================================================
    ' 計測(自動計測)ボタンクリック処理
    '--------------------------------------------------------------------
    ' 機能:[検出実行]ボタンをクリックした時の処理
    ' 備考:自動計測を行う
    '　　:検出結果表示（相関・座標・角度）を更新する
    '====================================================================
    Private Sub btnMeassure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeassure.Click
        ' A return of -12 from the measurement call shows MessageMemoryNG5 and leaves the previous
        ' result labels unchanged.
        If SetUnitData("autoMeasure", 0) = -12 Then
            Dim message As String = GetText("MessageMemoryNG5")
            Dim title As String = GetText("MsgboxTitle")
            MessageDialog.Show(message, title, MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Each result is read back from the unit after measuring and shown with four decimals, so
        ' 12.3 shows as "12.3000".
        lblMeasCorr.Text = Format(get_UnitDataN("correlation"), "0.0000")
        lblMeasX.Text = Format(get_UnitDataN("x"), "0.0000")
        lblMeasY.Text = Format(get_UnitDataN("y"), "0.0000")
        lblMeasAngle.Text = Format(get_UnitDataN("angle"), "0.0000")

        ' Redraws the main image once the new results have been read.
        imgMain.Refresh()
    End Sub

    '====================================================================
    ' 計測方法ラジオボタンON/OFF処理
    '--------------------------------------------------------------------
    ' 機能:計測方法ラジオボタンがON/OFFされた時の処理
    ' 備考:平行度検索が選択された時に「相対」を無効にして、何も選択されてい状態にする
    '====================================================================
    Private Sub rdoKei2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoKei2.CheckedChanged

        ' 初期化が行われている場合のみ処理を行う
        If Not bInit Then
            Exit Sub
        End If

        ' Fires on both check and uncheck of rdoKei2. When the second option is active, it forces
        ' the first option back on and returns to the first parameter page.
        If rdoSou2.Checked = True Then
            '平行度が選択されている時
            rdoSou1.Checked = True
            Me.grpTurn1.Enabled = True
            grpPanelPage1.Visible = True
            grpPanelPage2.Visible = False
        End If

    End Sub

    '====================================================================
    ' 検索角度チェックON/OFF処理
    '--------------------------------------------------------------------
    ' 機能:検索角度チェックがON/OFFされた時の処理
    ' 備考:平行度検索が選択された時に「相対」を無効にして、何も選択されてい状態にする
    '====================================================================
    Private Sub chkTurn1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTurn1.CheckStateChanged

        ' Not gated by bInit, so the range group follows the check box even during setup and when
        ' chkTurn2 mirrors into it.
        If chkTurn1.Checked Then
            grpTurn1.Enabled = True
        Else
            grpTurn1.Enabled = False
        End If

        If bRegist Then

            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold

            lblMessage2.Visible = False

            '登録フラグをすべて false にする
            For i As Integer = 0 To (NumIndex * NumModel - 1)
                bModelCheck(i) = False
            Next i

            Me.imgModel.Refresh()

        End If

    End Sub

    '====================================================================
    ' 検索角度値変更処理
    '--------------------------------------------------------------------
    ' 機能:検索角度値が変更された時の処理
    ' 備考:検索角度指定のコピー
    '====================================================================
    Private Sub limTurnRange2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limTurnRange2.ValueChanged

        ' 初期化が行われている場合のみ処理を行う
        If Not bInit Then
            Exit Sub
        End If

        ' Copies back to the first range only when _updateFlag is not 1. While rdoSou1's handler
        ' copies the other way, bInit is False, so nothing is copied back then.
        If Not _updateFlag = 1 Then
            'UpDown値が変わった時は限界値を表す
            limTurnRange1.LowValue = limTurnRange2.LowValue
            limTurnRange1.UppValue = limTurnRange2.UppValue
        End If

    End Sub

    ''' <summary>
    ''' Label shows the unit's "searchSpeed" value, read back after the slider moved, then applies
    ''' the usual re-registration warning.
    ''' </summary>
    Private Sub trkSeido2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkSeido2.ValueChanged

        ' 初期化が行われている場合のみ処理を行う
        If Not bInit Then
            Exit Sub
        End If

        lblStabValue2.Text = CInt(get_UnitDataN("searchSpeed")).ToString

        If bRegist Then

            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold

            lblMessage2.Visible = False

            '登録フラグをすべて false にする
            For i As Integer = 0 To (NumIndex * NumModel - 1)
                bModelCheck(i) = False
            Next i

            Me.imgModel.Refresh()

        End If

    End Sub

    '====================================================================
    ' 検索チェックON/OFF連動処理
    '--------------------------------------------------------------------
    ' 機能:検索角度チェックがON/OFFされた時、他ページのチェックも連動する
    '====================================================================
    Private Sub chkTurn2_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTurn2.CheckStateChanged

        ' 初期化が行われている場合のみ処理を行う
        If Not bInit Then
            Exit Sub
        End If

        ' Mirrors the check state into chkTurn1, whose own handler then updates grpTurn1 and the
        ' warning.
        chkTurn1.Checked = chkTurn2.Checked

    End Sub

    ''' <summary>
    ''' Label shows the unit's "stability" value after the slider changes, then invalidates
    ''' registrations when bRegist is set.
    ''' </summary>
    Private Sub trkSeido1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkSeido1.ValueChanged

        ' 初期化が行われている場合のみ処理を行う
        If Not bInit Then
            Exit Sub
        End If

        lblStabValue.Text = CInt(get_UnitDataN("stability")).ToString

        If bRegist Then

            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold

            lblMessage2.Visible = False

            '登録フラグをすべて false にする
            For i As Integer = 0 To (NumIndex * NumModel - 1)
                bModelCheck(i) = False
            Next i

            Me.imgModel.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Label shows the unit's "accuracy" value after the slider changes, followed by the same
    ''' invalidation.
    ''' </summary>
    Private Sub trkStab_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkStab.ValueChanged

        ' 初期化が行われている場合のみ処理を行う
        If Not bInit Then
            Exit Sub
        End If

        lblSeidoValue.Text = CInt(get_UnitDataN("accuracy")).ToString

        If bRegist Then

            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold

            lblMessage2.Visible = False

            '登録フラグをすべて false にする
            For i As Integer = 0 To (NumIndex * NumModel - 1)
                bModelCheck(i) = False
            Next i

            Me.imgModel.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Changing the first angle range invalidates registrations in the same way as the other
    ''' parameter controls.
    ''' </summary>
    Private Sub limTurnRange1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limTurnRange1.ValueChanged

        ' 初期化が行われている場合のみ処理を行う
        If Not bInit Then
            Exit Sub
        End If

        If bRegist Then

            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold

            lblMessage2.Visible = False

            '登録フラグをすべて false にする
            For i As Integer = 0 To (NumIndex * NumModel - 1)
                bModelCheck(i) = False
            Next i

            Me.imgModel.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Leaving edit mode with at least one figure closes the register panel on the first tab. On
    ''' any other tab the handler returns without refreshing.
    ''' </summary>
    Private Sub figsetSetting_ModeChanged(ByVal sender As System.Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetSetting.ModeChanged
        Dim figureRegistCheck As Boolean

        '図形編集中は非表示
        If figsetSetting.FigCount <> 0 AndAlso e.Mode = FigEditMode.None Then

            '登録呼び出し時のページを取得
            Select Case tcNormal.SelectedIndex

                '正規処理ページ
                Case 0

                    ' Starts True because CheckFigureRegister can only lower it; the
                    ' page-dependent figure number matches figsetSetting_FigureChanged.
                    figureRegistCheck = True

                    If numPageNo.Value > 1 Then
                        CheckFigureRegister(indexNo * NumModel + modelNo + 1, figsetSetting, figureRegistCheck)
                    Else
                        CheckFigureRegister(indexNo * NumModel + modelNo, figsetSetting, figureRegistCheck)
                    End If

                    '画面構成切り替え
                    Me.grppnlRegister.Visible = False
                    Me.grppnlIndex.Visible = True
                    Me.grppnlIndex.Enabled = True
                    Me.imgMain.Visible = False
                    Me.imgModel.Visible = True
                    Me.grpPage.Visible = True

                Case Else
                    Exit Sub

            End Select

        End If
        ' Reached when figures remain and edit mode ended on the first tab, or when there are no
        ' figures or editing is still active; the slot list and buttons are re-read from the unit.
        RefreshModelList(indexNo)

        Me.imgModel.Refresh()
        If Me.listModel.Items(modelNo).SubItems(1).Text = "" Then
            Me.btnEntry.Enabled = True
            Me.btnEdit.Enabled = False
            Me.btnDelete.Enabled = False
        Else
            Me.btnEntry.Enabled = False
            Me.btnEdit.Enabled = True
            Me.btnDelete.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Changing the rotation value invalidates registrations like the other parameter controls.
    ''' </summary>
    Private Sub valRotdeg_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valRotdeg.ValueChanged

        ' 初期化が行われている場合のみ処理を行う
        If Not bInit Then
            Exit Sub
        End If

        If bRegist Then

            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = fontBold

            lblMessage2.Visible = False

            '登録フラグをすべて false にする
            For i As Integer = 0 To (NumIndex * NumModel - 1)
                bModelCheck(i) = False
            Next i

            Me.imgModel.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' pageChangeFlg is held True only while the page moves, so selection handlers fired by
    ''' RefreshDisp skip their own image refresh.
    ''' </summary>
    Private Sub btnLL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLL.Click
        pageChangeFlg = True
        Me.numPageNo.Value = 1
        RefreshDisp()
        pageChangeFlg = False
    End Sub

    Private Sub btnL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnL.Click
        pageChangeFlg = True
        ' No lower bound is checked here; numPageNo_ValueChanged disables this button on the first
        ' page.
        Me.numPageNo.Value = Me.numPageNo.Value - 1
        RefreshDisp()
        pageChangeFlg = False
    End Sub

    Private Sub btnR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnR.Click
        pageChangeFlg = True
        Me.numPageNo.Value = Me.numPageNo.Value + 1
        RefreshDisp()
        pageChangeFlg = False
    End Sub

    Private Sub btnRR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRR.Click
        pageChangeFlg = True
        ' Jumps to the spinner's maximum; the final page may hold fewer indexes, which RefreshDisp
        ' clamps.
        Me.numPageNo.Value = Me.numPageNo.MaxValue
        RefreshDisp()
        pageChangeFlg = False
    End Sub

    ''' <summary>
    ''' Each page change enables or disables the arrow buttons at the ends, updates the image's
    ''' subNo and reselects within the new page.
    ''' </summary>
    Private Sub numPageNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPageNo.ValueChanged
        Me.btnLL.Enabled = Not Me.numPageNo.Value = Me.numPageNo.MinValue
        Me.btnL.Enabled = Not Me.numPageNo.Value = Me.numPageNo.MinValue
        Me.btnR.Enabled = Not Me.numPageNo.Value = Me.numPageNo.MaxValue
        Me.btnRR.Enabled = Not Me.numPageNo.Value = Me.numPageNo.MaxValue
        ' subNo grows by 10000 per page from 100000, so page 3 gives 120000.
        Me.imgModel.subNo = CInt((Me.numPageNo.Value - 1) * 10000 + 100000)
        RefreshDisp()
    End Sub

    Private Sub imgModel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgModel.MouseUp

        ' Page 6 hit-tests only positions 0 to 19; every other page tests all 36.
        Dim lastIndexInPage As Integer = 35
        If Me.numPageNo.Value = 6 Then
            lastIndexInPage = 19
        End If

        For i As Integer = 0 To lastIndexInPage
            For j As Integer = 0 To 4
                ' Cells are laid out in three columns of 12 indexes, 210 pixels apart, with five
                ' 32-pixel model squares spaced 35 pixels across. For example, a click at (100,
                ' 60) hits index position 1, model 2.
                Dim x As Integer = CInt(Math.Floor(i / 12) * 210 + 30 + j * 35)
                Dim y As Integer = (i Mod 12) * 38 + 15
                If e.X >= x And e.X <= x + 32 And e.Y >= y And e.Y <= y + 32 Then
                    ' The old items are cleared while indexNo and modelNo still point at them,
                    ' before both are replaced.
                    Me.listIndex.Items(Me.indexNo).Focused = False
                    Me.listIndex.Items(Me.indexNo).Selected = False
                    Me.listModel.Items(Me.modelNo).Focused = False
                    Me.listModel.Items(Me.modelNo).Selected = False
                    Me.modelNo = j
                    ' Page-local position i becomes the global index by adding 36 per earlier
                    ' page, so i = 1 on page 2 gives 37.
                    Me.indexNo = CInt(i + (Me.numPageNo.Value - 1) * 36)
                    RefreshModelList(Me.indexNo)
                    Me.listModel.Items(Me.modelNo).Focused = True
                    Me.listModel.Items(Me.modelNo).Selected = True
                    ' Focus moves to the model list so later keyboard selection there passes its
                    ' Focused check.
                    Me.listModel.Focus()
                    Me.listIndex.Items(Me.indexNo).Focused = True
                    Me.listIndex.Items(Me.indexNo).Selected = True
                    If Not Me.listModel.Items(Me.modelNo).SubItems(1).Text = "" Then
                        Me.btnEntry.Enabled = False
                        Me.btnEdit.Enabled = True
                        Me.btnDelete.Enabled = True
                    Else
                        Me.btnEntry.Enabled = True
                        Me.btnEdit.Enabled = False
                        Me.btnDelete.Enabled = False
                    End If
                    Dim bufInt As Integer = indexNo Mod 36
                    set_UnitDataN("indexNoInPage", bufInt * SELECTMODEL_DIVISION + modelNo)
                    Me.imgModel.Refresh()
                    ' Only the first matching cell is handled; clicks between squares change
                    ' nothing.
                    Exit Sub
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Reselects the same position within the newly shown page, refreshes the slots and sets the
    ''' buttons to match.
    ''' </summary>
    Private Sub RefreshDisp()
        ' MODEL選択時側の選択
        Me.listIndex.Items(indexNo).Focused = False
        Me.listIndex.Items(indexNo).Selected = False
        Me.listModel.Items(modelNo).Focused = False
        Me.listModel.Items(modelNo).Selected = False
        ' Keeps the row within the page. For example, index 40 moving to page 1 becomes 4.
        indexNo = CInt(indexNo Mod 36 + (Me.numPageNo.Value - 1) * 36)
        ' A position past the last index, possible on the shorter final page, snaps to the last
        ' index and its model slot 4.
        If indexNo > Me.NumIndex - 1 Then
            indexNo = Me.NumIndex - 1
            modelNo = 4
        End If
        Dim bufInt As Integer = indexNo Mod 36
        set_UnitDataN("indexNoInPage", bufInt * SELECTMODEL_DIVISION + modelNo)
        RefreshModelList(indexNo)
        Me.listModel.Items(modelNo).Focused = True
        Me.listModel.Items(modelNo).Selected = True
        Me.listModel.Focus()
        Me.listIndex.Items(indexNo).Focused = True
        Me.listIndex.Items(indexNo).Selected = True

        If Not Me.listModel.Items(modelNo).SubItems(1).Text = "" Then
            Me.btnEntry.Enabled = False
            Me.btnEdit.Enabled = True
            Me.btnDelete.Enabled = True
        Else
            Me.btnEntry.Enabled = True
            Me.btnEdit.Enabled = False
            Me.btnDelete.Enabled = False
        End If

        ' Skips the redraw when the page change came from listIndex_SelectedIndexChanged, which
        ' raised indexNoPageChangeFlg.
        If indexNoPageChangeFlg = False Then
            imgModel.Refresh()
        End If
    End Sub

#End Region


End Class
