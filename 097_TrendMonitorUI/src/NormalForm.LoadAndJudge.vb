' Builds and drives the trend-monitor settings dialog. The Load handler sets up the controls
' through InitControl, stores the paging, filter and sort values in UnitDataN and builds the
' history list; only then does it set bInit, which the judge arrow buttons check before acting.
' UpdateTargetData copies the statistics and limits from UnitDataN into labels, numeric boxes and
' sliders. Where an upper limit lies below its lower limit, it raises the upper limit in both the
' control and UnitDataN. The judge-limit handlers push the judge upper value back up to the
' warning upper value, and the judge lower value back down to the warning lower value, whenever a
' change would cross them. Switching tabs moves the shared buttons, image window and group boxes
' onto the chosen page and recomputes the step sizes used by the arrow buttons.
Imports FZ_CustomControl
Imports ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm


#Region "系统窗体使用"

    ''' <summary>
    ''' bInit becomes True only after InitControl and ListCreate(True) have run, so until loading
    ''' finishes the four judge arrow click handlers return at once.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.imgMain.Magnification = -1
        Me.imgMain.UnitNo = Me.unitNo
        '初期表示
        Call InitControl()


        'ラベルに初期値をセットする
        Me.numCurrentPage.Value = 1
        ' The page number is kept both in the numeric box and in UnitDataN. OK and Cancel reset
        ' the stored value to 1 on close, so each opening starts on the first page.
        Me.UnitDataN("currentPage") = 1
        Me.UnitDataN("listFilter") = 2
        Me.UnitDataN("listSort") = 1

        ' Runs after currentPage, listFilter and listSort are stored, so those values are already
        ' in UnitDataN when the list is built.
        Call ListCreate(True)
        Me.tsbNormal.TabControl = tcNormal
        bInit = True
        '（当SUBを消す時、必ず）SUB実行のSUB追加
        Call ChangesubNo()
    End Sub

    ''' <summary>
    ''' Both OK and Cancel put currentPage back to 1 in UnitDataN before setting DialogResult and
    ''' closing, so the stored page does not carry past the dialog.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.UnitDataN("currentPage") = 1
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.UnitDataN("currentPage") = 1
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' One set of buttons, image window and group boxes is shared by all tab pages. Controls.Add on
    ''' the newly selected page moves each control away from the page it was on, since a WinForms
    ''' control has a single parent. An index of -1 (no tab selected) is skipped entirely.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim i As Integer = Me.tcNormal.SelectedIndex
        If i >= 0 Then

            Me.tcNormal.TabPages(i).Controls.Add(Me.btnOK)
            Me.tcNormal.TabPages(i).Controls.Add(Me.btnCancel)

            Me.tcNormal.TabPages(i).Controls.Add(Me.imgMain)

            Me.tcNormal.TabPages(i).Controls.Add(Me.grpSelectGraph)
            Me.tcNormal.TabPages(i).Controls.Add(Me.grpMeasureData)

            Me.tcNormal.TabPages(i).Controls.Add(Me.grpPage)

            '２０１０／１１／１０追加
            If i = 1 Then
                ' On the display-range tab, each arrow button is disabled when its numeric box
                ' already sits at the bound that button moves toward. For example, with numAreaMax
                ' at its MaxValue of 999999999.9999, btnAreaUpR is off while btnAreaUpL stays on.
                If Me.numAreaMax.MaxValue = Me.numAreaMax.Value Then
                    Me.btnAreaUpR.Enabled = False
                Else
                    Me.btnAreaUpR.Enabled = True
                End If
                If Me.numAreaMax.MinValue = Me.numAreaMax.Value Then
                    Me.btnAreaUpL.Enabled = False
                Else
                    Me.btnAreaUpL.Enabled = True
                End If

                If Me.numAreaMin.MaxValue = Me.numAreaMin.Value Then
                    Me.btnAreaDwnR.Enabled = False
                Else
                    Me.btnAreaDwnR.Enabled = True
                End If
                If Me.numAreaMin.MinValue = Me.numAreaMin.Value Then
                    Me.btnAreaDwnL.Enabled = False
                Else
                    Me.btnAreaDwnL.Enabled = True
                End If
            ElseIf i = 2 Then
                ' On the judgement-condition tab, JudgeMoveUnit and MoveUnit come from
                ' GetMoveValue when the matching check box is ticked and fall back to 1 otherwise.
                ' They are only recomputed when this tab is entered, so the judge arrow buttons
                ' use the step chosen at that moment.
                If Me.chkDispMaxMin2.Checked = True Then

                    'タブ７番目変更時に余計なMESUREが登録されてしまうため、選択したタブの番号が２の時のみ
                    JudgeMoveUnit = GetMoveValue()
                Else
                    JudgeMoveUnit = 1
                End If

                If Me.chkDispMaxMin1.Checked = True Then

                    'タブ７番目変更時に余計なMESUREが登録されてしまうため、選択したタブの番号が２の時のみ
                    MoveUnit = GetMoveValue()
                Else
                    MoveUnit = 1
                End If


                '２０１１／０３／０９追加
                DispMaxMin2()
                ' Both step sizes are already set when DispMaxMin2 and then DispMaxMin1 run.
                DispMaxMin1()
            End If
        End If
        '（当SUBを消す時、必ず）SUB実行のSUB追加
        Call ChangesubNo()

    End Sub

    ''' <summary>
    ''' Sets the fixed state once at load: the four-column history list, the value ranges of every
    ''' limit box and slider, the combo items, and the tab and button captions looked up through
    ''' GetText.
    ''' </summary>
    Private Sub InitControl()
        '表示リストビュー　初期化
        With Me.lstvHistory
            .Clear()
            .View = View.Details
            '列を作る
            .Columns.Add(Me.GetText("HistoryJudge"), 48, HorizontalAlignment.Center)
            .Columns.Add(Me.GetText("HistoryCount"), 68, HorizontalAlignment.Center)
            .Columns.Add(Me.GetText("HistoryData"), 110, HorizontalAlignment.Center)
            .Columns.Add(Me.GetText("HistoryTime"), 68, HorizontalAlignment.Center)
            .FullRowSelect = True
        End With

        With Me.numAreaMax
            ' Each numeric limit box accepts -999999999.9999 to 999999999.9999, while its paired
            ' slider runs from 0 to 100. The same ranges are applied to the display, judge and
            ' warning pairs below.
            .MaxValue = 999999999.9999
            .MinValue = -999999999.9999
        End With
        With Me.sldAreaMax
            .MaxValue = 100
            .MinValue = 0
        End With

        With Me.numAreaMin
            .MaxValue = 999999999.9999
            .MinValue = -999999999.9999
        End With
        With Me.sldAreaMin
            .MaxValue = 100
            .MinValue = 0
        End With

        With Me.numJudgeMax
            .MaxValue = 999999999.9999
            .MinValue = -999999999.9999
        End With
        With Me.sldJudgeMax
            .MaxValue = 100
            .MinValue = 0
        End With

        With Me.numJudgeMin
            .MaxValue = 999999999.9999
            .MinValue = -999999999.9999
        End With
        With Me.sldJudgeMin
            .MaxValue = 100
            .MinValue = 0
        End With

        With Me.numWarningMax
            .MaxValue = 999999999.9999
            .MinValue = -999999999.9999
        End With
        With Me.sldWarningMax
            .MaxValue = 100
            .MinValue = 0
        End With

        With Me.numWarningMin
            .MaxValue = 999999999.9999
            .MinValue = -999999999.9999
        End With
        With Me.sldWarningMin
            .MaxValue = 100
            .MinValue = 0
        End With

        '（２０１０／１１／１０追加）
        Me.timGlaphMax.Enabled = False
        ' timGlaphMax starts disabled; the judge ValueChanged handlers also disable it when a
        ' limit reaches a bound. numButton is limited to 1 through 1000000.
        Me.numButton.MaxValue = 1000000
        Me.numButton.MinValue = 1

        Me.rdoJudgeNgOnly.Checked = True

        Me.btnOK.Text = Me.GetText("OK")
        Me.btnCancel.Text = Me.GetText("Cancel")

        Me.tabPage0.Text = Me.GetText("Measure")
        Me.calclistMessure.Caption = Me.GetText("Measure")
        Me.tabPage1.Text = Me.GetText("DispRange")
        Me.tabPage2.Text = Me.GetText("JudgeMentCond")
        Me.tabPage3.Text = Me.GetText("HistoryDisplay")
        Me.tabPage4.Text = Me.GetText("DataSave")
        Me.tabPage5.Text = Me.GetText("OutPutParam")
        ' 履歴保存数コンボ　初期化
        With Me.cmbSaveCount
            ' Five save-count entries in this order. UpdateTargetData sets SelectedIndex straight
            ' from UnitDataN("maxSaveCount"), so that value is used as an index from 0 to 4.
            .Items.Clear()
            .Items.Add(Me.GetText("Save1000"))
            .Items.Add(Me.GetText("Save5000"))
            .Items.Add(Me.GetText("Save10000"))
            .Items.Add(Me.GetText("Save50000"))
            .Items.Add(Me.GetText("Save100000"))
        End With
        With Me.cmbSort
            .Items.Clear()
            .Items.Add(Me.GetText("CountAsc"))
            .Items.Add(Me.GetText("CountDesc"))
            .Items.Add(Me.GetText("DataAsc"))
            .Items.Add(Me.GetText("DataDesc"))
            ' Index 1 preselects the second entry, CountDesc.
            .SelectedIndex = 1
        End With
        Me.vscPage.Value = 1
        ' DropDownList stops free text entry, so each combo can only show one of its listed items.
        Me.cmbSaveCount.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbDisplayCount.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbSort.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    ''' <summary>
    ''' 最新の状態をコントロールに反映します（ＴＩＭＥＲ制御）
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        ' 測定値の表示
        Me.lblValue.Text = Format(Me.UnitDataN("measurement"), "0.0000")
        ' 履歴保存数の表示
        Me.cmbSaveCount.SelectedIndex = Me.UnitDataN("maxSaveCount")
        ' 最大値の表示
        Me.lblMax.Text = Format(Me.UnitDataN("max"), "0.0000")
        ' 最小値の表示
        Me.lblMin.Text = Format(Me.UnitDataN("min"), "0.0000")
        ' 標準偏差の表示
        Me.lblDeviation.Text = Format(Me.UnitDataN("deviation"), "0.0000")
        ' ave+3σの表示
        Me.lblAvePlus3Sigma.Text = Format(Me.UnitDataN("avePlus3Sigma"), "0.0000")
        ' ave+σの表示
        Me.lblAvePlusSigma.Text = Format(Me.UnitDataN("avePlusSigma"), "0.0000")
        ' 平均値の表示
        Me.lblAverage.Text = Format(Me.UnitDataN("average"), "0.0000")
        '   ave-σの表示
        Me.lblAveMinusSigma.Text = Format(Me.UnitDataN("aveMinusSigma"), "0.0000")
        ' ave-3σの表示
        Me.lblAveMinus3Sigma.Text = Format(Me.UnitDataN("aveMinus3Sigma"), "0.0000")
        ' 測定回数の表示
        Me.lblMeasureCount.Text = Format(Me.UnitDataN("measureCount"), "0")
        ' ＯＫ回数の表示
        Me.lblOkCount.Text = Format(Me.UnitDataN("okCount"), "0")
        ' ＮＧ回数の表示
        Me.lblNgCount.Text = Format(Me.UnitDataN("ngCount"), "0")
        ' 警告回数の表示
        Me.lblWarnCount.Text = Format(Me.UnitDataN("warnCount"), "0")
        ' 歩留まりの表示
        Me.lblYield.Text = Format(Me.UnitDataN("yield"), "0.0000")

        ' From here the paging limits and the three limit bands are refreshed from UnitDataN on
        ' every call, overwriting whatever the controls held.
        Me.sldGroupingCount.MinValue = 2

        ' The horizontal code sets the highest page of the history navigation. Codes 0, 1 and 2
        ' give 1 page, 3 gives 2, 4 gives 10 and 5 gives 20; any other code leaves MaxValue
        ' unchanged. For example, code 4 makes the label read "/ 10".
        Select Case Me.UnitDataN("horizontal")
            Case 0
                ' X軸：50個測定
                Me.numCurrentPage.MaxValue = 1
            Case 1
                ' X軸：100個測定
                Me.numCurrentPage.MaxValue = 1
            Case 2
                ' X軸：200個測定
                Me.numCurrentPage.MaxValue = 1
            Case 3
                ' X軸：500個測定
                Me.numCurrentPage.MaxValue = 2
            Case 4
                ' X軸：1000個測定
                Me.numCurrentPage.MaxValue = 10
            Case 5
                ' X軸：2000個測定
                Me.numCurrentPage.MaxValue = 20
        End Select
        Me.lblMaxPageCount.Text = "/ " & Format(Me.numCurrentPage.MaxValue, "0")

        ' 表示範囲の最大値と下限値で、どちらが大きいかＣＨＥＣＫ
        Dim dblMax As Double
        Dim dblMin As Double
        dblMax = Me.UnitDataN("maxVertical")
        dblMin = Me.UnitDataN("minVertical")

        Me.numAreaMax.Measurement = dblMax
        Me.numAreaMin.Measurement = dblMin

        ' If the stored display maximum is below the minimum, the maximum is lifted to the minimum
        ' in both the box and UnitDataN, so the repaired value is written back. For example,
        ' maxVertical 3 and minVertical 5 leave both boxes at 5 and maxVertical becomes 5.
        If Me.numAreaMax.Measurement < Me.numAreaMin.Measurement Then

            Me.numAreaMax.Measurement = Me.numAreaMin.Measurement
            Me.UnitDataN("maxVertical") = Me.UnitDataN("minVertical")
        End If
        ' The sliders are synced only after the correction, so they show the repaired values.
        Me.TrackBarValueSet(Me.sldAreaMax, Me.numAreaMax)
        Me.TrackBarValueSet(Me.sldAreaMin, Me.numAreaMin)

        ' 判定範囲の最大値と下限値で、どちらが大きいかＣＨＥＣＫ
        dblMax = Me.UnitDataN("upperJudge")
        dblMin = Me.UnitDataN("lowerJudge")

        Me.numJudgeMax.Measurement = dblMax
        Me.numJudgeMin.Measurement = dblMin

        ' The same repair is applied to the judge band, where upperJudge is raised to lowerJudge
        ' when it is smaller. No comparison with the warning limits is made here.
        If Me.numJudgeMax.Measurement < Me.numJudgeMin.Measurement Then
            Me.numJudgeMax.Measurement = Me.numJudgeMin.Measurement
            Me.UnitDataN("upperJudge") = Me.UnitDataN("lowerJudge")
        End If

        Me.TrackBarValueSet(Me.sldJudgeMax, Me.numJudgeMax)
        Me.TrackBarValueSet(Me.sldJudgeMin, Me.numJudgeMin)

        ' 警告範囲の最大値と下限値で、どちらが大きいかＣＨＥＣＫ
        dblMax = Me.UnitDataN("upperWarn")
        dblMin = Me.UnitDataN("lowerWarn")


        Me.numWarningMax.Measurement = dblMax
        Me.numWarningMin.Measurement = dblMin

        ' The same repair is applied to the warning band, where upperWarn is raised to lowerWarn.
        If Me.numWarningMax.Measurement < Me.numWarningMin.Measurement Then
            Me.numWarningMax.Measurement = Me.numWarningMin.Measurement
            Me.UnitDataN("upperWarn") = Me.UnitDataN("lowerWarn")
        End If
        Me.TrackBarValueSet(Me.sldWarningMax, Me.numWarningMax)
        Me.TrackBarValueSet(Me.sldWarningMin, Me.numWarningMin)

        '２０１０／１０／２２追加
        If Me.UnitDataN("grouping") = 0 Then
            ' A grouping value of 0 disables the grouping-count slider; any other value enables
            ' it.
            Me.sldGroupingCount.Enabled = False
        Else
            Me.sldGroupingCount.Enabled = True
        End If
        '   保存形式の値を保存形式オプションへ反映
        Select Case Me.UnitDataN("saveFormat")
            ' Only save formats 0 and 1 are mapped; other values leave both radio buttons as they
            ' were.
            Case 0
                Me.rdoFZ2Format.Checked = True
            Case 1
                Me.rdoFZ3Format.Checked = True
        End Select
        '   履歴リストビューのスクロールボタンの使用可／不可を制御
        Me.btnMinPage.Enabled = Not (Me.vscPage.Value = Me.vscPage.MinValue)
        ' Each scroll button is disabled when vscPage already sits at the bound it moves toward.
        Me.btnMaxPage.Enabled = Not (Me.vscPage.Value = Me.vscPage.MaxValue)

        ' 前後のログ表示ボタンの使用可／不可を制御(膨大なLogの場合)
        Me.btnLL.Enabled = Not (Me.numCurrentPage.Value = Me.numCurrentPage.MinValue)
        ' The two left buttons are off on the first page and the two right buttons are off on the
        ' last page. For example, with one page, all four are disabled.
        Me.btnL.Enabled = Not (Me.numCurrentPage.Value = Me.numCurrentPage.MinValue)

        Me.btnR.Enabled = Not (Me.numCurrentPage.Value = Me.numCurrentPage.MaxValue)
        Me.btnRR.Enabled = Not (Me.numCurrentPage.Value = Me.numCurrentPage.MaxValue)

        '   写真窓の再描画
        Me.imgMain.Refresh()

    End Function

    ''' <summary>
    ''' Keeps the judge upper limit at or above the warning upper limit. Both warning labels are
    ''' hidden first and shown only when the value had to be pushed back up. In that case the
    ''' handler exits before the slider sync, the bound checks and the redraw. For example, with
    ''' warning max 12 and judge max set to 11, judge max becomes 12 and the labels appear.
    ''' </summary>
    Private Sub numJudgeMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numJudgeMax.ValueChanged

        ' 判定範囲の最大値より警告範囲の最大値が小さい場合、警告メッセージを表示
        Me.lblWarningMes3.Visible = False
        Me.lblWarningMes4.Visible = False


        If Me.numJudgeMax.Measurement < Me.numWarningMax.Measurement Then
            Me.numJudgeMax.Measurement = Me.numWarningMax.Measurement

            Me.lblWarningMes3.Visible = True
            Me.lblWarningMes4.Visible = True

            Exit Sub
        End If
        '２０１１／０３／０９追加
        Me.TrackBarValueSet(Me.sldJudgeMax, Me.numJudgeMax)
        ' At either bound the matching arrow button is disabled. If btnUpDiv holds the code
        ' checked here (8 for the right button, 9 for the left), timGlaphMax is also stopped.
        If Me.numJudgeMax.MaxValue = Me.numJudgeMax.Value Then
            Me.btnJudgeUpR.Enabled = False
            If btnUpDiv = 8 Then
                Me.timGlaphMax.Enabled = False
            End If
        Else
            Me.btnJudgeUpR.Enabled = True
        End If
        If Me.numJudgeMax.MinValue = Me.numJudgeMax.Value Then
            Me.btnJudgeUpL.Enabled = False
            If btnUpDiv = 9 Then
                Me.timGlaphMax.Enabled = False
            End If
        Else
            Me.btnJudgeUpL.Enabled = True
        End If

        '　写真窓の再描画
        Me.imgMain.Refresh()

    End Sub


    ''' <summary>
    ''' Mirrors the upper handler for the lower judge limit, which must stay at or below the warning
    ''' lower limit; btnUpDiv codes 10 and 11 stop timGlaphMax at the right and left bounds. For
    ''' example, with warning min 3 and judge min set to 4, judge min is put back to 3 and the
    ''' labels show.
    ''' </summary>
    Private Sub numJudgeMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numJudgeMin.ValueChanged

        ' 判定範囲の下限値より警告範囲の下限値が大きい場合、警告メッセージを表示
        Me.lblWarningMes3.Visible = False
        Me.lblWarningMes4.Visible = False

        If Me.numJudgeMin.Measurement > Me.numWarningMin.Measurement Then
            Me.numJudgeMin.Measurement = Me.numWarningMin.Measurement

            Me.lblWarningMes3.Visible = True
            Me.lblWarningMes4.Visible = True
            Exit Sub
        End If
        '２０１１／０３／０９追加
        Me.TrackBarValueSet(Me.sldJudgeMin, Me.numJudgeMin)

        If Me.numJudgeMin.MaxValue = Me.numJudgeMin.Value Then
            Me.btnJudgeDwnR.Enabled = False
            If btnUpDiv = 10 Then
                Me.timGlaphMax.Enabled = False
            End If
        Else
            Me.btnJudgeDwnR.Enabled = True
        End If

        If Me.numJudgeMin.MinValue = Me.numJudgeMin.Value Then
            Me.btnJudgeDwnL.Enabled = False

            If btnUpDiv = 11 Then
                Me.timGlaphMax.Enabled = False
            End If
        Else
            Me.btnJudgeDwnL.Enabled = True
        End If

        '　写真窓の再描画
        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' The four judge arrow handlers do nothing until bInit is set by the Load handler. Each step
    ''' is JudgeMoveUnit, which is set when the judgement tab is selected.
    ''' </summary>
    Private Sub btnJudgeUpR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJudgeUpR.Click
        If bInit = False Then
            Exit Sub
        End If

        '２０１０／１１／１０追加
        If Me.numJudgeMax.Measurement + JudgeMoveUnit < Me.numWarningMax.Measurement Then
            ' A step up that would still end below the warning upper limit jumps straight to it.
            ' For example, with judge max 10, warning max 12 and step 1, 11 is below 12, so judge
            ' max becomes 12; the next click from 12 gives 13.
            Me.numJudgeMax.Measurement = Me.numWarningMax.Measurement
        Else
            Me.numJudgeMax.Measurement = Me.numJudgeMax.Measurement + JudgeMoveUnit
        End If
        '２０１１／０３／０９追加
        Me.TrackBarValueSet(Me.sldJudgeMax, Me.numJudgeMax)
        '　写真窓の再描画
        Me.imgMain.Refresh()

    End Sub

    Private Sub btnJudgeUpL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJudgeUpL.Click
        If bInit = False Then
            Exit Sub
        End If

        '２０１０／１１／１０追加
        ' 判定範囲の最大値－移動単位が警告範囲の最大値を下回る場合、
        ' 判定範囲の最大値は移動しない
        If Me.numJudgeMax.Measurement - JudgeMoveUnit < Me.numWarningMax.Measurement Then
            ' 判定範囲の最大値は変更しない
            Me.numJudgeMax.Measurement = Me.numWarningMax.Measurement

            ' Unlike the right button, a clamp here also shows the warning labels. For example,
            ' with judge max 12.5, warning max 12 and step 1, 11.5 is below 12, so judge max is
            ' set to 12.
            Me.lblWarningMes3.Visible = True
            Me.lblWarningMes4.Visible = True
        Else
            Me.numJudgeMax.Measurement = Me.numJudgeMax.Measurement - JudgeMoveUnit
        End If
        '２０１１／０３／０９追加
        Me.TrackBarValueSet(Me.sldJudgeMax, Me.numJudgeMax)
        '　写真窓の再描画
        Me.imgMain.Refresh()
    End Sub

    Private Sub btnJudgeDwnR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJudgeDwnR.Click
        If bInit = False Then
            Exit Sub
        End If

        '２０１０／１１／１０追加
        ' 判定範囲の最下限値＋移動単位が警告範囲の下限を超える場合、
        ' 判定範囲の最下限値は移動しない
        If Me.numJudgeMin.Measurement + JudgeMoveUnit > Me.numWarningMin.Measurement Then
            ' 判定範囲の最下限値は変更しない
            Me.numJudgeMin.Measurement = Me.numWarningMin.Measurement

            ' For example, with judge min 2.5, warning min 3 and step 1, 3.5 exceeds 3, so judge
            ' min is set to 3 and the labels show; starting from 1, the result is 2.
            Me.lblWarningMes3.Visible = True
            Me.lblWarningMes4.Visible = True
        Else
            Me.numJudgeMin.Measurement = Me.numJudgeMin.Measurement + JudgeMoveUnit
        End If
        '２０１１／０３／０９追加
        Me.TrackBarValueSet(Me.sldJudgeMin, Me.numJudgeMin)
        '　写真窓の再描画
        Me.imgMain.Refresh()
    End Sub

    Private Sub btnJudgeDwnL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJudgeDwnL.Click
        If bInit = False Then
            Exit Sub
        End If

        '２０１０／１１／１０追加
        If Me.numJudgeMin.Measurement - JudgeMoveUnit > Me.numWarningMin.Measurement Then
            ' If the stepped value would still lie above the warning lower limit, judge min jumps
            ' down to that limit instead. For example, with judge min 5, warning min 3 and step 1,
            ' 4 exceeds 3, so judge min becomes 3; the next click from 3 gives 2.
            Me.numJudgeMin.Measurement = Me.numWarningMin.Measurement
        Else
            Me.numJudgeMin.Measurement = Me.numJudgeMin.Measurement - JudgeMoveUnit
        End If
        '２０１１／０３／０９追加
        Me.TrackBarValueSet(Me.sldJudgeMin, Me.numJudgeMin)
        '　写真窓の再描画
        Me.imgMain.Refresh()
    End Sub

#End Region

End Class
