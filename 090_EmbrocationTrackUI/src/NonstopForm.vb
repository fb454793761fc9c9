' Edits the lower and upper judgement limits for width and path-length measures. On load it reads
' every limit and computed result from the keyed store through get_UnitDataN, and shows the
' results to four decimals. It then enables only the limit controls that the stored inspection
' kind calls for. OK writes each limit back with set_UnitDataN under the same keys. Cancel closes
' without writing anything, so edits are dropped.
Imports FZ_CustomControl

Public Class NonstopForm

    '---------------------------------------------------------------------------
    '　機能：フォームロード処理
    '　引数：
    '  戻値：
    '---------------------------------------------------------------------------
    Private Sub NonstopForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '==表題
        tabMenu1.Text = GetText("Judge")

        '==ボタン
        btnCancel.Text = GetText("Cancel")   'キャンセル
        btnOK.Text = GetText("OK")

        '==タブＯＮＯＦＦボタン
        tsbNonstop.TabControl = tcNonstop

        '==各値初期化----------------------------------------------------
        lmtMaxWidth.LowValue = get_UnitDataN("lowerMaxWidth")
        ' Each limit control holds a low/upp pair, and these keys must match the ones btnOK_Click
        ' writes, or a saved limit would not reload here.
        lmtMaxWidth.UppValue = get_UnitDataN("upperMaxWidth")
        lmtMinWidth.LowValue = get_UnitDataN("lowerMinWidth")
        lmtMinWidth.UppValue = get_UnitDataN("upperMinWidth")
        lmtAveWidth.LowValue = get_UnitDataN("lowerAveWidth")
        lmtAveWidth.UppValue = get_UnitDataN("upperAveWidth")
        lmtLackWidth.LowValue = get_UnitDataN("lowerLackWidth")
        lmtLackWidth.UppValue = get_UnitDataN("upperLackWidth")
        lmtLenLong.LowValue = get_UnitDataN("lowerLenLong")
        lmtLenLong.UppValue = get_UnitDataN("upperLenLong")
        lmtLenShort.LowValue = get_UnitDataN("lowerLenShort")
        lmtLenShort.UppValue = get_UnitDataN("upperLenShort")

        '-計算結果
        lblMaxWidthValue.Text = get_UnitDataN("maxWidth").ToString("f4")
        ' Format "f4" gives fixed-point text with four decimals, so 1.23456 shows as "1.2346".
        ' These results are display-only and are never written back.
        lblMinWidthValue.Text = get_UnitDataN("minWidth").ToString("f4")
        lblAveWidthValue.Text = get_UnitDataN("aveWidth").ToString("f4")
        lblLackWidthValue.Text = get_UnitDataN("lackWidth").ToString("f4")
        lblLenLongValue.Text = get_UnitDataN("lenLong").ToString("f4") '経路長（長）
        lblLenShortValue.Text = get_UnitDataN("lenShort").ToString("f4")

        '検査種別よりコントロールの使用可／不可判断
        UpdateJudgeControl(CInt(get_UnitDataN("inspectionKind")))

    End Sub

    '---------------------------------------------------------------------------
    '　機能：ＯＫボタン押下処理
    '　引数：
    '---------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'ダイアログ結果設定
        Me.DialogResult = DialogResult.OK

        '＊＊データ退避

        '幅・最大
        set_UnitDataN("lowerMaxWidth", lmtMaxWidth.LowValue)
        ' All limit pairs are saved, including those disabled for the current inspection kind. A
        ' disabled pair is written back with the value it was loaded with.
        set_UnitDataN("upperMaxWidth", lmtMaxWidth.UppValue)
        set_UnitDataN("lowerMinWidth", lmtMinWidth.LowValue)
        set_UnitDataN("upperMinWidth", lmtMinWidth.UppValue)
        '幅・平均
        set_UnitDataN("lowerAveWidth", lmtAveWidth.LowValue)
        set_UnitDataN("upperAveWidth", lmtAveWidth.UppValue)
        '幅・途切
        set_UnitDataN("lowerLackWidth", lmtLackWidth.LowValue)
        set_UnitDataN("upperLackWidth", lmtLackWidth.UppValue)
        '経路長.長
        set_UnitDataN("lowerLenLong", lmtLenLong.LowValue)
        set_UnitDataN("upperLenLong", lmtLenLong.UppValue)
        '経路長.短
        set_UnitDataN("lowerLenShort", lmtLenShort.LowValue)
        set_UnitDataN("upperLenShort", lmtLenShort.UppValue)

        'フォームクローズ
        Me.Close()

    End Sub

    '---------------------------------------------------------------------------
    '　機能：キャンセルボタン押下時処理
    '　引数：
    '---------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        'ダイアログ結果設定
        Me.DialogResult = DialogResult.Cancel

        'フォームクローズ
        Me.Close()

    End Sub

    '---------------------------------------------------------------------------
    '　機能：タブボタン押下時処理
    '
    '　引数：
    '---------------------------------------------------------------------------
    Private Sub tcNonstop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNonstop.SelectedIndexChanged

        ' SelectedIndex is -1 when no tab page is selected, which is why the guard below is needed
        ' before indexing TabPages.
        Dim tabIndex As Integer

        'タブ切り替え
        tabIndex = tcNonstop.SelectedIndex

        If tabIndex >= 0 Then
            ' Adding a control to another page's Controls moves it from its previous parent. The
            ' single OK/Cancel pair therefore follows whichever page is shown.
            tcNonstop.TabPages(tabIndex).Controls.Add(btnOK)
            tcNonstop.TabPages(tabIndex).Controls.Add(btnCancel)
        End If

    End Sub

    '******************************************************************************
    'プロシージャ名: UpdateJudgeControl
    '機能: 検査種別によりコントロール使用可/不可を判定する
    '
    '入力:   検査種別
    '出力:
    '
    '******************************************************************************
    Private Sub UpdateJudgeControl(ByVal inspectionKind As Integer)

        ' These flags switch the width group and the path-length group of limit controls on or off
        ' together.
        Dim EnableWidth As Boolean
        Dim EnableLen As Boolean

        '検査種別の状態により使用可の切断しをする
        Select Case inspectionKind
            ' The load passes CInt of a stored number, which rounds, so 0.6 arrives as 1 and
            ' selects path length only.
            Case 0 '幅
                EnableWidth = True
                EnableLen = False
            Case 1 ' 経路長
                EnableWidth = False
                EnableLen = True
            ' Any kind other than 0 or 1, such as 2 or -1, enables both groups.
            Case Else ' 両方
                EnableWidth = True
                EnableLen = True
        End Select

        '幅に関係するコントロールの使用可／不可
        lmtMaxWidth.Enabled = EnableWidth '幅・最大
        lmtMinWidth.Enabled = EnableWidth '幅・最小
        lmtAveWidth.Enabled = EnableWidth '幅・平均
        ' The gap (lack) width limit belongs to the width group, so it is disabled when only path
        ' length is inspected.
        lmtLackWidth.Enabled = EnableWidth '幅・途切

        '経路長に関係するコントロールの使用可／不可
        lmtLenLong.Enabled = EnableLen     '経路長（長）
        lmtLenShort.Enabled = EnableLen    '経路長（短）

    End Sub

End Class
