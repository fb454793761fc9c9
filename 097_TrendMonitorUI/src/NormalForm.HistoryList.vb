' Drives the history list panel: zoom buttons, paging controls and a list view of held
' measurements. Pressing the enlarge or shrink button stores a code in btnUpDiv and starts
' timGlaphMax; releasing it stops the timer and repaints imgMain. The filter, sort and save-count
' controls write their choice into UnitDataN and then rebuild the list with ListCreate(True). Two
' separate page indicators exist: numCurrentPage with its four step buttons, and vscPage with its
' min/max buttons, whose changes call ListCreate(False). ListCreate fills one page by writing each
' entry index to "dispIndex" and reading the disp* values back from UnitDataN.
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "宣言"

    Private mblnInitialized As Boolean

#End Region

#Region "拡大・縮小ボタン"

    'メインイメージ移動ボタンマウスアップイベント
    Private Sub btnMoveDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMoveDown.MouseUp

        'タイマーの起動停止
        timGlaphMax.Enabled = False
        'イメージコントロールの再描画
        imgMain.Refresh()

    End Sub

    '拡大ボタンマウスダウンイベント
    Private Sub btnSizeUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSizeUp.MouseDown
        ' 処理内容
        btnUpDiv = 14
        ' The timer ticks every half second for as long as the button is held down, and the
        ' matching MouseUp handler disables it again.
        timGlaphMax.Interval = 500
        'タイマーの起動停止
        timGlaphMax.Enabled = True

    End Sub

    '拡大ボタンマウスアップイベント
    Private Sub btnSizeUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSizeUp.MouseUp

        'タイマーの起動停止
        timGlaphMax.Enabled = False
        'イメージコントロールの再描画
        imgMain.Refresh()

    End Sub

    '縮小ボタンマウスダウンイベント
    Private Sub btnSizeDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSizeDown.MouseDown
        ' 処理内容
        btnUpDiv = 15
        ' Uses the same 500 ms repeat as the enlarge button; only the btnUpDiv code (15 instead of
        ' 14) differs.
        timGlaphMax.Interval = 500
        'タイマーの起動停止
        timGlaphMax.Enabled = True

    End Sub

    '縮小ボタンマウスアップイベント
    Private Sub btnSizeDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSizeDown.MouseUp

        'タイマーの起動停止
        timGlaphMax.Enabled = False

        'イメージコントロールの再描画
        imgMain.Refresh()

    End Sub


#End Region

#Region "履歴内容変更"

#Region "トラックバー⇔数値入力ボックスの関係を"
    ''' <summary>
    ''' Takes the value, minimum and maximum from the numeric box and hands them to the overload
    ''' below, so the slider always reflects the box's own range.
    ''' </summary>
    Private Sub TrackBarValueSet(ByRef pTrkBar As SliderSet, ByRef pNumBox As NumericBox)

        TrackBarValueSet(pTrkBar, pNumBox.Value, pNumBox.MinValue, pNumBox.MaxValue)

    End Sub

    ''' <summary>
    ''' Maps value linearly from the range minValue..maxValue onto the slider's 0..100 scale. For
    ''' example, with min 10, max 30 and value 25, slope is 5 and intercept is -50, so 5 * 25 - 50
    ''' gives 75.
    ''' </summary>
    Private Sub TrackBarValueSet(ByRef pTrkBar As SliderSet, ByVal value As Double, ByVal minValue As Double, ByVal maxValue As Double)

        Dim slope As Double = 100 / (maxValue - minValue)
        Dim intercept As Double = -minValue * slope

        ' CInt rounds to the nearest integer, with halves going to the even neighbour, so a
        ' computed 12.5 becomes 12 and 13.5 becomes 14.
        Dim setValue As Integer = CInt((slope * value + intercept))
        ' A value outside the box's range would map past the slider's scale, so the result is
        ' clamped to 0..100.
        If setValue > 100 Then
            setValue = 100
        ElseIf setValue < 0 Then
            setValue = 0
        End If

        ' Tag is True only while Measurement is being assigned, so anything that reacts to the
        ' change and reads Tag can tell it came from this method rather than from the user.
        pTrkBar.Tag = True
        pTrkBar.Measurement = setValue
        pTrkBar.Tag = False

    End Sub

#End Region

#Region "数値入力ボックス⇔トラックバーの関係"
    ''' <summary>
    ''' Inverse of TrackBarValueSet: turns the slider's 0..100 Measurement back into a value in the
    ''' box's range. With min 10, max 30 and Measurement 75, it returns 10 + 20 * 0.75 = 25. VB's /
    ''' operator always divides in floating point, so Measurement / 100 keeps its fraction.
    ''' </summary>
    Private Function TrackBarValueGet(ByRef pTrkBar As SliderSet, ByRef pNumBox As NumericBox) As Double

        Dim ReturnValue As Double
        Dim work As Double = 0
        ReturnValue = 0

        work = pNumBox.MaxValue - pNumBox.MinValue
        ReturnValue = pNumBox.MinValue + (work * (pTrkBar.Measurement / 100))

        ' Clamps the result to the box's limits in case Measurement lies outside 0..100.
        If ReturnValue < pNumBox.MinValue Then
            ReturnValue = pNumBox.MinValue
        ElseIf ReturnValue > pNumBox.MaxValue Then
            ReturnValue = pNumBox.MaxValue
        End If

        Return ReturnValue

    End Function


#End Region

    '***************************************************************************
    '名称      : rdoJudge_CheckedChanged
    '機能      : 判定結果ラジオボタンのチェック状態が変更された時発生するイベントです
    '戻り値    : 
    '備考      : rdoJudgeOkOnly
    '           : rdoJudgeNgOnly
    '***************************************************************************
    Private Sub rdoJudge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles rdoJudgeAll.CheckedChanged, rdoJudgeOkOnly.CheckedChanged, rdoJudgeNgOnly.CheckedChanged

        'チェックされた時
        If CType(sender, RadioButtonEx).Checked = True Then
            'フィルターにセット
            Me.UnitDataN("listFilter") = CDbl(CType(sender, RadioButtonEx).Value)
            'リスト生成
            Me.ListCreate(True)
        End If

    End Sub

    '***************************************************************************
    '名称      : cmbSort_SelectedIndexChanged
    '機能      : コンボボックスのインデックスが変更した時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub cmbSort_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSort.SelectedIndexChanged

        'ソートモードにセット
        Me.UnitDataN("listSort") = CDbl(cmbSort.SelectedIndex)
        'リスト生成
        Me.ListCreate(True)
        'ページ最小値
        Me.vscPage.Value = 1

    End Sub

    '***************************************************************************
    '名称      : cmbDisplayCount_SelectedIndexChanged
    '機能      : コンボボックスのインデックスが変更した時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub cmbDisplayCount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDisplayCount.SelectedIndexChanged

        ' SelectedIndex is -1 when nothing is selected, and in that case the page range and
        ' buttons are left untouched.
        If cmbDisplayCount.SelectedIndex <> -1 Then

            '一覧の表示件数が変更されたときに移動ボタンの使用可能状態を切り替える
            Select Case cmbDisplayCount.SelectedIndex
                ' Maps the display-count choice to a page count: indices 0 to 2 allow one page, 3
                ' allows 2, 4 allows 10 and 5 allows 20. Any other index keeps the previous
                ' MaxValue.
                Case 0
                    numCurrentPage.MaxValue = 1
                Case 1
                    numCurrentPage.MaxValue = 1
                Case 2
                    numCurrentPage.MaxValue = 1
                Case 3
                    numCurrentPage.MaxValue = 2
                Case 4
                    numCurrentPage.MaxValue = 10
                Case 5
                    numCurrentPage.MaxValue = 20
            End Select
            ' Lowering MaxValue can leave the current page past the new end, so the page is pulled
            ' back to the last page.
            If numCurrentPage.MaxValue < numCurrentPage.Value Then
                'NumericBoxの最大値が現在値より小さくなった時には、現在値に最大値を設定する
                numCurrentPage.Value = numCurrentPage.MaxValue
            End If
            ' The "0" format prints the page count as a whole number, giving text such as "/ 10".
            lblMaxPageCount.Text = "/ " & Format(numCurrentPage.MaxValue, "0")

            ' Repeats the enable logic of numCurrentPage_ValueChanged, because MaxValue can change
            ' here while Value stays the same. The back buttons are disabled on the first page and
            ' the forward buttons on the last; with a single page, all four are disabled.
            btnLL.Enabled = Not (numCurrentPage.Value = numCurrentPage.MinValue)
            btnL.Enabled = Not (numCurrentPage.Value = numCurrentPage.MinValue)
            btnR.Enabled = Not (numCurrentPage.Value = numCurrentPage.MaxValue)
            btnRR.Enabled = Not (numCurrentPage.Value = numCurrentPage.MaxValue)

        End If

    End Sub

    '***************************************************************************
    '名称      : btnLL_Click
    '機能      : 最小ボタンが押下された時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub btnLL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLL.Click
        'ページに最小値を設定
        Me.numCurrentPage.Value = 1
    End Sub

    '***************************************************************************
    '名称      : btnL_Click
    '機能      : 前へボタンが押下された時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub btnL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnL.Click
        'ページを１減算する
        Me.numCurrentPage.Value -= 1
    End Sub

    '***************************************************************************
    '名称      : btnR_Click
    '機能      : 次へボタンが押下された時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub btnR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnR.Click
        'ページを１増算する
        Me.numCurrentPage.Value += 1
    End Sub

    '***************************************************************************
    '名称      : btnRR_Click
    '機能      : 最大ボタンが押下された時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub btnRR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRR.Click
        'ページに最大値を設定
        Me.numCurrentPage.Value = Me.numCurrentPage.MaxValue
    End Sub

    '***************************************************************************
    '名称      : vscPage_ValueChanged
    '機能      : バリューコントロールの値が変更された時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub vscPage_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vscPage.ValueChanged

        'リスト生成
        Me.ListCreate(False)
        ' Shows the page that was just displayed and the total number of pages as "current /
        ' total".
        Me.lblHistoryPage.Text = vscPage.Value.ToString & " / " & vscPage.MaxValue.ToString

    End Sub

    '***************************************************************************
    '名称      : btnMaxPage_Click
    '機能      : MaxPageが押下された時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub btnMaxPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaxPage.Click
        'ページに最大値を設定
        Me.vscPage.Value = vscPage.MaxValue
    End Sub

    '***************************************************************************
    '名称      : btnMinPage_Click
    '機能      : MinPageが押下された時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub btnMinPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinPage.Click
        'ページに最小値を設定
        Me.vscPage.Value = vscPage.MinValue
    End Sub

    '***************************************************************************
    '名称      : rdoFormat_CheckedChanged
    '機能      : フォーマットラジオボタンのチェック状態が変更された時発生するイベントです
    '戻り値    : 
    '備考      : rdoFZ2Format
    '           : rdoFZ3Format
    '***************************************************************************
    Private Sub rdoFormat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFZ2Format.CheckedChanged, rdoFZ3Format.CheckedChanged

        'チェックされた時
        If CType(sender, RadioButtonEx).Checked = True Then
            'フォーマットにセット
            Me.UnitDataN("saveFormat") = CDbl(CType(sender, RadioButtonEx).Value)
        End If

    End Sub

    'チェック用変数
    Private mintCurrentPage As Integer              '現在ページ

    '***************************************************************************
    '名称      : ListCreate
    '機能      : リストを作成します
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub ListCreate(ByVal bRefresh As Boolean)

        Dim i As Integer                            '設定変数
        Dim MaxDispCount As Integer = 0             'リストに表示する最大数
        Dim item As ListViewItem                    'リストアイテム


        ' On a plain page change (bRefresh False), the list is rebuilt only when vscPage now
        ' points at a page other than the one last built into mintCurrentPage.
        If (Not bRefresh) And (mintCurrentPage = CInt(vscPage.Value)) Then
            Exit Sub
        End If

        '画面更新時
        If bRefresh Then

            '処理用バッファのクリア
            Me.UnitDataN("listCreate") = 0

            ' Page count is the held count divided by MAXITEMCOUNT and rounded up. For example,
            ' 2,500 held entries at 1,000 per page give Ceiling(2.5) = 3 pages. A count of zero or
            ' less still yields one (empty) page.
            If Me.UnitDataN("holdMaxCount") > 0 Then
                Me.vscPage.MaxValue = Math.Ceiling(Me.UnitDataN("holdMaxCount") / MAXITEMCOUNT)
            Else
                Me.vscPage.MaxValue = 1
            End If


            ' When the held count has shrunk, the current page can exceed the new last page, so it
            ' is moved to the last page before the list is built.
            If vscPage.Value > vscPage.MaxValue Then
                vscPage.Value = vscPage.MaxValue
            Else
                vscPage.Value = vscPage.Value
            End If
            Me.lblHistoryPage.Text = vscPage.Value.ToString & " / " & vscPage.MaxValue.ToString
        End If


        '現在ページにページインデックスを設定
        mintCurrentPage = CInt(vscPage.Value)

        '処理開始の宣言
        'ListView用→UCListView用
        Dim wListView As System.Windows.Forms.ListView = lstvHistory
        ' Suspends redrawing while the list is cleared and refilled; the matching EndUpdate near
        ' the end of the method shows the result in one repaint.
        wListView.BeginUpdate()

        'リストアイテム全削除
        wListView.Items.Clear()

        '1000で割った残り個数から1ページ目(=1000個)との差を求める
        If (CInt(Me.UnitDataN("holdMaxCount")) - 1) > (MAXITEMCOUNT * mintCurrentPage - 1) Then
            'hold最大数が表示件数以上の場合
            MaxDispCount = MAXITEMCOUNT * mintCurrentPage - 1

        Else
            'hold最大数が表示件数未満の場合
            MaxDispCount = CInt(Me.UnitDataN("holdMaxCount")) - 1

        End If


        ' Indexes are zero-based and cover one page: MAXITEMCOUNT * (page - 1) up to the smaller
        ' of page * MAXITEMCOUNT - 1 and holdMaxCount - 1. With 1,000 per page and 2,500 held,
        ' page 2 lists 1000 to 1999 and page 3 lists 2000 to 2499. With nothing held, the upper
        ' bound is -1, so the loop does not run.
        For i = MAXITEMCOUNT * (mintCurrentPage - 1) To MaxDispCount


            item = New ListViewItem()

            wListView.Items.Add(item)
            ' Each row writes its entry index here before reading dispJudge, dispMeasureCount,
            ' dispMeasurement and dispTime, so all four reads come after dispIndex is set to that
            ' row's entry.
            Me.UnitDataN("dispIndex") = CType(i, Double)

            '処理終了後コピー
            '判定
            Select Case CInt(Me.UnitDataN("dispJudge"))
                ' A judgement of 1 is shown as OK; every other value, including 0, is shown as NG.
                Case 1
                    item.Text = "OK"
                Case Else
                    item.Text = "NG"
            End Select

            '計測数量

            item.SubItems.Add(CStr(Me.UnitDataN("dispMeasureCount")))

            '測定値
            item.SubItems.Add(Format(CDbl(Me.UnitDataN("dispMeasurement")), "0.0000"))
            'サンプリング

            'タイム
            item.SubItems.Add(Format(Me.UnitDataN("dispTime"), "00:00:00"))

        Next

        'リストが存在する場合
        If wListView.Items.Count > 0 Then
            ' SubItems(1) holds the measure count written by CStr in the loop; its text is
            ' converted back to an Integer and stored as the selected entry.
            Me.UnitDataN("dispSelected") = CType(wListView.Items(0).SubItems(1).Text, Integer)
            ' The first row of the page is focused and selected so that it matches the
            ' dispSelected value just stored.
            wListView.Items(0).Focused = True
            wListView.Items(0).Selected = True
        Else
            ' An empty page leaves nothing to select, so the selection value is reset to 0.
            Me.UnitDataN("dispSelected") = 0
        End If

        '2009.02.07 カット面の数値表示設定 ST
        imgMain.Refresh()
        '2009.02.07 カット面の数値表示設定 ED

        '処理終了の宣言
        wListView.EndUpdate()
        wListView = Nothing

        ' The min/max page buttons follow the same rule as the numeric step buttons: each is
        ' disabled when vscPage already sits at the end it would jump to.
        btnMinPage.Enabled = Not (vscPage.Value = vscPage.MinValue)
        btnMaxPage.Enabled = Not (vscPage.Value = vscPage.MaxValue)

    End Sub

    '***************************************************************************
    '名称      : chkGrouping_CheckStateChanged
    '機能      : グループ分けチェックボックスのチェック状態が変更された時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub chkGrouping_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGrouping.CheckStateChanged
        'チェックによりサスペンドスライダの入力を制御
        sldGroupingCount.Enabled = chkGrouping.Checked
    End Sub

#End Region

#Region "現在ページ数変更処理"

    '***************************************************************************
    '名称      : numCurrentPage_ValueChanged
    '機能      : 現在ページ数値が変更された時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub numCurrentPage_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCurrentPage.ValueChanged

        ' Disables the first/previous buttons on the first page and the next/last buttons on the
        ' last page, which keeps the step handlers from moving Value past the box's limits.
        btnLL.Enabled = Not (numCurrentPage.Value = numCurrentPage.MinValue)
        btnL.Enabled = Not (numCurrentPage.Value = numCurrentPage.MinValue)
        btnR.Enabled = Not (numCurrentPage.Value = numCurrentPage.MaxValue)
        btnRR.Enabled = Not (numCurrentPage.Value = numCurrentPage.MaxValue)

    End Sub

#End Region

#Region "最大保存数変更時の処理"

    '***************************************************************************
    '名称      : cmbSaveCount_SelectedIndexChanged
    '機能      : 最大保存件数比較量コンボボックスのインデックスが変更した時発生するイベントです
    '戻り値    : 
    '備考      : 
    '***************************************************************************
    Private Sub cmbSaveCount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSaveCount.SelectedIndexChanged


        '現在の設定内容から変更がなかった場合
        If CInt(Me.UnitDataN("maxSaveCount")) = cmbSaveCount.SelectedIndex Then
            ' Leaving when the stored value already matches avoids a needless rebuild. It also
            ' ends the re-entry that occurs if restoring SelectedIndex after a failed set raises
            ' this event again.
            Exit Sub
        End If


        '最大保存件数をセット
        If Me.SetUnitData("maxSaveCount", CDbl(cmbSaveCount.SelectedIndex)) <> 0 Then
            'セット失敗

            'エラーメッセージ
            Dim strMsg As String
            ' A nonzero return from SetUnitData is treated as failure. The user gets a two-line
            ' message, and the combo box is then reset to the stored maxSaveCount.
            strMsg = GetText("SaveCountMessage1") & vbCrLf & GetText("SaveCountMessage2")
            Call MessageDialog.Show(strMsg, _
                        GetText("MsgboxTitle"), _
                        System.Windows.Forms.MessageBoxButtons.OK)

            '値を元に戻す
            cmbSaveCount.SelectedIndex = CInt(Me.UnitDataN("maxSaveCount"))


        Else
            'セット成功
            'リスト生成
            ListCreate(True)

        End If

    End Sub
#End Region

#Region "表示に変更があった場合対象のsubNoを入れ替える"

    'DisplayModeで比べたいモード時と選択しているモード時が違ったら
    'それぞれのmodeに対応するデフォルトのsubNoを設定する

    Private Sub ChangesubNo()
        ' The trend graph radio button selects the trend graph's default subNo; any other checked
        ' display mode falls back to the histogram's.
        If Me.rdoTrendGraph.Checked = True Then
            Me.imgMain.subNo = SUBNO_ORIGINAL_TRENDGRAPH

        Else
            Me.imgMain.subNo = SUBNO_ORIGINAL_HISTOGRM

        End If


    End Sub

#End Region

End Class
