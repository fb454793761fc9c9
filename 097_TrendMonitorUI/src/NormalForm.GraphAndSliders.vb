' Keeps the trend graph's display range, judge limits and warning limits in step between numeric
' boxes (num…) and their paired sliders (sld…), and redraws imgMain after each change. Slider
' handlers read a slider, clamp it against its partner, write the result to the box with
' TrackBarValueGet, and use TrackBarValueSet to push box values back onto sliders. The limits nest
' as judge min ≤ warning min ≤ warning max ≤ judge max. Clamped judge and warning values are
' written into the shared UnitDataN store under each box's DataIdent. A slider whose Tag holds
' True is ignored by its handler, so other code can move it silently. The auto buttons write a
' mode (0, 1 or 2) to "autoMinMaxDiv" before reading "autoMax" and "autoMin" from the same store.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " イベント処理 "

    ''' <summary>
    ''' データの書き込みボタンが押された時に実行されます。
    ''' 選択されたフォルダーに、CSV形式のデータファイルを書き込みます
    ''' </summary>
    Private Sub btnSaveData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveData.Click

        ' Full path of the CSV file, built only after the dialog returns OK.
        Dim filename As String

        Using dlgFile As New FZ_CustomControl.FileExplorer
            ' The proposed name is the current month and day as four digits plus ".csv", so saves
            ' made on the same day propose the same name.
            dlgFile.SelectedFile = Format(Today(), "MMdd") & ".csv"
            dlgFile.Filter = GetText("SaveFileFilt")
            dlgFile.FilterIndex = 0
            ' Browsing starts at the folder that GetFzPath returns for the FZ_DATA kind.
            dlgFile.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FZ_DATA)
            dlgFile.IsImage = False
            dlgFile.IsMem = False
            dlgFile.IsLocalPC = False
            dlgFile.ExSupportFolder = New String() {"RAMDisk"}

            ' Any result other than OK, such as a cancel, ends the handler without writing
            ' anything.
            If dlgFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' The folder and file name from the dialog are joined with a backslash, so
                ' SelectedFile must be a bare file name.
                filename = dlgFile.SelectedFolder & "\" & dlgFile.SelectedFile

                ' A file that already exists needs explicit consent before it is overwritten.
                If FZ_FormBase.FZ_FormBase.IsExistFile(filename) Then
                    '既に存在する場合は上書確認
                    Dim msg As String = """" & filename & """" & GetText("OverwriteMessage1") & vbCrLf & GetText("OverwriteMessage2")
                    ' Answering No leaves the handler before SetUnitData runs, so the existing
                    ' file stays as it is.
                    If FZ_CustomControl.MessageDialog.Show(msg, GetText("OverwriteTitle"), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If

                ' The success message appears only when SetUnitData succeeds (returns 0).
                If SetUnitData("saveData", filename) = 0 Then
                    'ファイルにデータを書き込みます
                    FZ_CustomControl.MessageDialog.Show(GetText("DataSaveMessage"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
                End If
            End If
        End Using

    End Sub

    ''' <summary>選択された項目変更時に処理を行います。</summary>
    Private Sub lstvMeasure_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstvHistory.SelectedIndexChanged

        ' Declared up front so the bare "Catch ex" below can assign to it.
        Dim ex As Exception

        ' Only reacts while the list has focus, so selection changes made without focus do not
        ' push a value into "dispSelected".
        If lstvHistory.Focused = True Then
            Try
                If lstvHistory.Items.Count > 0 Then
                    ' The second column of the focused row is parsed as a Double and stored as
                    ' "dispSelected". A parse failure or a missing focused item is swallowed, and
                    ' the graph is still refreshed.
                    UnitDataN("dispSelected") = CDbl(lstvHistory.FocusedItem.SubItems(1).Text)
                End If
            Catch ex
            End Try

            'グラフを更新する。
            imgMain.Refresh()
        End If

    End Sub

    ''' <summary>測定点を上へ移動する。</summary>
    Private Sub btnMoveUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click

        ' Shifts the whole display window up by the numButton step, keeping its width. Example:
        ' max 10, min 0, step 2 gives max 12, min 2.
        numAreaMax.Measurement = numAreaMax.Measurement + numButton.Measurement
        numAreaMin.Measurement = numAreaMin.Measurement + numButton.Measurement
        ' Both sliders are re-synced from the boxes after the boxes change, so the sliders reflect
        ' the shifted window.
        TrackBarValueSet(sldAreaMax, numAreaMax)
        TrackBarValueSet(sldAreaMin, numAreaMin)
        imgMain.Refresh()

    End Sub

    ''' <summary>測定点を下へ移動する。</summary>
    Private Sub btnMoveDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click

        ' Shifts the window down by the same step. With max 10, min 0, step 2 the result is max 8,
        ' min -2.
        numAreaMin.Measurement = numAreaMin.Measurement - numButton.Measurement
        numAreaMax.Measurement = numAreaMax.Measurement - numButton.Measurement
        TrackBarValueSet(sldAreaMax, numAreaMax)
        TrackBarValueSet(sldAreaMin, numAreaMin)
        imgMain.Refresh()

    End Sub

    ''' <summary>高さを１増やす。</summary>
    Private Sub btnSizeUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSizeUp.Click

        ' Candidate bounds are computed first so they can be checked for crossing before either
        ' box is touched.
        Dim dblAreaMax As Double
        Dim dblAreaMin As Double

        ' Pulls each bound toward the other by one step, narrowing the value span the graph shows.
        dblAreaMax = numAreaMax.Measurement - numButton.Measurement
        dblAreaMin = numAreaMin.Measurement + numButton.Measurement
        ' Example: max 10, min 0, step 2 gives 8 and 2, which still differ, so both are applied.
        If dblAreaMax > dblAreaMin Then
            numAreaMax.Measurement = dblAreaMax
            numAreaMin.Measurement = dblAreaMin
        ElseIf dblAreaMax = dblAreaMin Then
            numAreaMax.Measurement = dblAreaMax
            numAreaMin.Measurement = dblAreaMax - 1
        End If
        ' Sliders are re-synced even when no bound changed.
        TrackBarValueSet(sldAreaMax, numAreaMax)
        TrackBarValueSet(sldAreaMin, numAreaMin)
        imgMain.Refresh()

    End Sub

    ''' <summary>高さを１減らす。</summary>
    Private Sub btnSizeDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSizeDown.Click

        ' Pushes each bound outward by one step, widening the span. Example: max 10, min 0, step 2
        ' gives max 12, min -2.
        numAreaMax.Measurement = numAreaMax.Measurement + numButton.Measurement
        numAreaMin.Measurement = numAreaMin.Measurement - numButton.Measurement
        TrackBarValueSet(sldAreaMax, numAreaMax)
        TrackBarValueSet(sldAreaMin, numAreaMin)
        imgMain.Refresh()

    End Sub

    ''' <summary>表示領域下限値のスライダー選択時に動作します。</summary>
    Private Sub sldAriaMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldAreaMin.ValueChanged

        ' Setting this slider's Tag to True lets other code move it without this handler clamping
        ' or redrawing.
        If Not IsNothing(sldAreaMin.Tag) AndAlso CType(sldAreaMin.Tag, Boolean) = True Then
            Exit Sub
        End If

        ' Static, so its value persists across calls. It is raised while this handler corrects the
        ' slider, so a ValueChanged raised again by TrackBarValueSet returns at the check below
        ' instead of recursing.
        Static bNoEvent As Boolean = False
        Dim idxTmp As Double = 0

        '大きいスライダーの最大値で動作中は処理を行わない。
        If bNoEvent = True Then Exit Sub

        Try

            '下限スライダーの設定
            If sldAreaMin.Measurement >= sldAreaMax.Measurement Then
                ' The lower slider may not reach the upper one: it is sent back to the box's
                ' current value, and the box is set just under the display max.
                bNoEvent = True
                TrackBarValueSet(sldAreaMin, numAreaMin)
                ' Example: display max 5.0 makes min 4.9999. If stepping down 0.0001 would fall
                ' below numAreaMax.MinValue, min equals max instead.
                If (numAreaMax.Measurement - 0.0001) >= numAreaMax.MinValue Then
                    numAreaMin.Measurement = numAreaMax.Measurement - 0.0001
                Else
                    numAreaMin.Measurement = numAreaMax.Measurement
                End If
            Else
                '下限スライダーの値を下限measを表示する。
                numAreaMin.Measurement = TrackBarValueGet(sldAreaMin, numAreaMin)
            End If

            'グラフを更新する。
            imgMain.Refresh()

        Catch ex As Exception
        End Try

        'ストップイベント解除
        bNoEvent = False

    End Sub

    ''' <summary>表示領域上限値のスライダー選択時に動作します。</summary>
    Private Sub sldAreaMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldAreaMax.ValueChanged

        ' Same Tag suppression as the lower slider, for the upper display bound.
        If Not IsNothing(sldAreaMax.Tag) AndAlso CType(sldAreaMax.Tag, Boolean) = True Then
            Exit Sub
        End If

        ' Separate static guard for this handler; it is set only while the slider is being
        ' corrected.
        Static bNoEvent As Boolean = False
        Dim idxTmp As Double = 0

        '下限スライダーの最大値で動作中は処理を行わない。
        If bNoEvent = True Then Exit Sub

        Try

            '上限スライダーの設定
            If sldAreaMax.Measurement <= sldAreaMin.Measurement Then
                ' The upper slider may not drop to the lower one: it is reset from its box, and
                ' the box is set just above the display min.
                bNoEvent = True
                TrackBarValueSet(sldAreaMax, numAreaMax)
                ' Example: display min 2.0 makes max 2.0001. If that would pass
                ' numAreaMax.MaxValue, max equals min instead. The guard is cleared after the Try,
                ' so it is also released when an exception is swallowed.
                If (numAreaMin.Measurement + 0.0001) <= numAreaMax.MaxValue Then
                    numAreaMax.Measurement = numAreaMin.Measurement + 0.0001
                Else
                    numAreaMax.Measurement = numAreaMin.Measurement
                End If
            Else
                '上限スライダーの値を上限measを表示する。
                numAreaMax.Measurement = TrackBarValueGet(sldAreaMax, numAreaMax)
            End If

            'グラフを更新する。
            imgMain.Refresh()

        Catch ex As Exception
        End Try

        'ストップイベント解除
        bNoEvent = False

    End Sub

    ''' <summary>合格基準下限値のスライダー選択時に動作します。</summary>
    Private Sub sldJudgeMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldJudgeMin.ValueChanged

        ' Tag True suppresses this handler while the judge min slider is set elsewhere.
        If Not IsNothing(sldJudgeMin.Tag) AndAlso CType(sldJudgeMin.Tag, Boolean) = True Then
            Exit Sub
        End If

        Try

            ' First rule: the judge min slider may not pass the judge max slider.
            If sldJudgeMin.Measurement > sldJudgeMax.Measurement Then

                '下限スライダー値が上限スライダー値を超えた場合
                numJudgeMin.StopChangeEvent = True
                ' The box's StopChangeEvent flag brackets the assignment, and the clamped value is
                ' written to UnitDataN under the box's DataIdent directly.
                numJudgeMin.Measurement = numJudgeMax.Value
                UnitDataN(numJudgeMin.DataIdent) = numJudgeMin.Measurement
                numJudgeMin.StopChangeEvent = False
                ' The slider is snapped onto the max slider's position so both controls agree.
                sldJudgeMin.Measurement = sldJudgeMax.Measurement

            ElseIf numJudgeMin.Measurement > numWarningMin.Measurement Then

                '合格基準下限が警告下限を超えた場合
                numJudgeMin.StopChangeEvent = True
                ' Second rule keeps judge min at or below warning min. The test uses the box value
                ' as it stood before this slider move.
                numJudgeMin.Measurement = numWarningMin.Measurement
                UnitDataN(numJudgeMin.DataIdent) = numJudgeMin.Measurement
                numJudgeMin.StopChangeEvent = False
                ' This overload places the slider at the warning min value within the judge min
                ' box's own range.
                TrackBarValueSet(sldJudgeMin, numWarningMin.Value, numJudgeMin.MinValue, numJudgeMin.MaxValue)

                ' Both warning labels are shown whenever a value is forced back. Nothing in these
                ' handlers hides them again.
                lblWarningMes3.Visible = True
                lblWarningMes4.Visible = True

            Else

                '合格基準下限値の表示を改める。
                numJudgeMin.Measurement = TrackBarValueGet(sldJudgeMin, numJudgeMin)

            End If

        Catch ex As Exception

        End Try

        'グラフを更新する。
        imgMain.Refresh()

    End Sub

    ''' <summary>合格基準上限値のスライダー選択時に動作します。</summary>
    Private Sub sldJudgeMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldJudgeMax.ValueChanged

        ' Tag True suppresses this handler while the judge max slider is set elsewhere.
        If Not IsNothing(sldJudgeMax.Tag) AndAlso CType(sldJudgeMax.Tag, Boolean) = True Then
            Exit Sub
        End If

        Try

            ' Mirror of the judge min rule: judge max may not fall below the judge min slider.
            If sldJudgeMax.Measurement < sldJudgeMin.Measurement Then

                '上限スライダー値が下限スライダー値を下回った場合
                numJudgeMax.StopChangeEvent = True
                ' The box takes judge min's value and is stored under its DataIdent, with
                ' StopChangeEvent raised around the change.
                numJudgeMax.Measurement = numJudgeMin.Value
                UnitDataN(numJudgeMax.DataIdent) = numJudgeMax.Measurement
                numJudgeMax.StopChangeEvent = False
                sldJudgeMax.Measurement = sldJudgeMin.Measurement

            ElseIf numJudgeMax.Measurement < numWarningMax.Measurement Then

                '合格基準上限が警告上限を下回った場合
                numJudgeMax.StopChangeEvent = True
                ' Keeps judge max at or above warning max, preserving the outer band around the
                ' warning limits.
                numJudgeMax.Measurement = numWarningMax.Measurement
                UnitDataN(numJudgeMax.DataIdent) = numJudgeMax.Measurement
                numJudgeMax.StopChangeEvent = False
                ' Unlike the judge min case, the slider is synced from the judge max box itself.
                TrackBarValueSet(sldJudgeMax, numJudgeMax)

                lblWarningMes3.Visible = True
                lblWarningMes4.Visible = True

            Else

                '合格基準上限値の表示を改める。
                numJudgeMax.Measurement = TrackBarValueGet(sldJudgeMax, numJudgeMax)

            End If

        Catch ex As Exception

        End Try

        'グラフを更新する。
        imgMain.Refresh()

    End Sub

    ''' <summary>警告上限値のスライダー選択時に動作します。</summary>
    Private Sub sldWarningMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldWarningMax.ValueChanged

        ' Tag True suppresses this handler while the warning max slider is set elsewhere.
        If Not IsNothing(sldWarningMax.Tag) AndAlso CType(sldWarningMax.Tag, Boolean) = True Then
            Exit Sub
        End If

        Try
            ' The slider is snapped to the warning min slider first, then the box is set to
            ' warning min's value and stored under its DataIdent.
            If sldWarningMax.Measurement < sldWarningMin.Measurement Then
                '警告上限値を警告下限値と一致させる
                sldWarningMax.Measurement = sldWarningMin.Measurement
                numWarningMax.StopChangeEvent = True
                numWarningMax.Measurement = numWarningMin.Value
                UnitDataN(numWarningMax.DataIdent) = numWarningMax.Measurement
                numWarningMax.StopChangeEvent = False
            ElseIf numWarningMax.Measurement > numJudgeMax.Measurement Then
                '警告上限値が合格基準上限値を超えた場合
                numWarningMax.StopChangeEvent = True
                ' Warning max may not exceed judge max. Example: judge max 8 with warning max 9
                ' pulls warning max to 8.
                numWarningMax.Measurement = numJudgeMax.Measurement
                UnitDataN(numWarningMax.DataIdent) = numWarningMax.Measurement
                numWarningMax.StopChangeEvent = False
                ' The slider is placed at judge max's value within the warning max box's range.
                TrackBarValueSet(sldWarningMax, numJudgeMax.Value, numWarningMax.MinValue, numWarningMax.MaxValue)

                lblWarningMes3.Visible = True
                lblWarningMes4.Visible = True
            Else
                '警告上限値の表示を改める。
                numWarningMax.Measurement = TrackBarValueGet(sldWarningMax, numWarningMax)
            End If
        Catch ex As Exception
        End Try

        'グラフを更新する。
        imgMain.Refresh()

    End Sub

    ''' <summary>警告下限値のスライダー選択時に動作します。</summary>
    Private Sub sldWarningMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldWarningMin.ValueChanged

        ' Tag True suppresses this handler while the warning min slider is set elsewhere.
        If Not IsNothing(sldWarningMin.Tag) AndAlso CType(sldWarningMin.Tag, Boolean) = True Then
            Exit Sub
        End If

        Dim dblValue As Double = 0

        Try
            ' Mirror of warning max: warning min may not pass the warning max slider.
            If sldWarningMin.Measurement > sldWarningMax.Measurement Then
                '警告下限値を警告上限値と一致させる
                sldWarningMin.Measurement = sldWarningMax.Measurement
                numWarningMin.StopChangeEvent = True
                numWarningMin.Measurement = numWarningMax.Value
                UnitDataN(numWarningMin.DataIdent) = numWarningMin.Measurement
                numWarningMin.StopChangeEvent = False
            ElseIf numWarningMin.Measurement < numJudgeMin.Measurement Then
                '警告下限値が合格基準下限値を下回った場合
                numWarningMin.StopChangeEvent = True
                ' Warning min may not go below judge min. Example: judge min 2 with warning min 1
                ' raises warning min to 2.
                numWarningMin.Measurement = numJudgeMin.Measurement
                UnitDataN(numWarningMin.DataIdent) = numWarningMin.Measurement
                numWarningMin.StopChangeEvent = False
                ' The slider is placed at judge min's value within the warning min box's range.
                TrackBarValueSet(sldWarningMin, numJudgeMin.Value, numWarningMin.MinValue, numWarningMin.MaxValue)

                lblWarningMes3.Visible = True
                lblWarningMes4.Visible = True
            Else
                '警告下限値の表示を改める。
                numWarningMin.Measurement = TrackBarValueGet(sldWarningMin, numWarningMin)
            End If
        Catch ex As Exception

        End Try

        'グラフを更新する。
        imgMain.Refresh()

    End Sub

    ''' <summary>表示グラフ範囲の自動設定を行う。</summary>
    Private Sub btnGlaphAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGlaphAuto.Click

        '測定カウントが１より大きい時に動作(統計値が複数値の時)
        If UnitDataN("measureCount") > 1 Then

            ' Mode 0 selects the graph's display range. It is written before "autoMax" and
            ' "autoMin" are read, so those reads happen with the mode already set.
            UnitDataN("autoMinMaxDiv") = 0
            Dim maxValue As Double = 0 '現在の測定値最大値
            Dim minValue As Double = 0 '現在の測定値最低値

            maxValue = UnitDataN("autoMax")
            minValue = UnitDataN("autoMin")
            ' The display range takes the measured extremes directly.
            numAreaMin.Value = minValue
            numAreaMax.Value = maxValue

            numAreaMax.Value = maxValue
            numAreaMin.Value = minValue

            'グラフを更新する。
            imgMain.Refresh()

        Else
            'データが存在しない
            lblWarningMes1.Visible = True

        End If

    End Sub

    ''' <summary>基準上・下限の自動設定を行う。</summary>
    Private Sub btnJudgeAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJudgeAuto.Click

        '測定カウントが１より大きい時に動作(統計値が複数値の時)
        If UnitDataN("measureCount") > 1 Then

            ' Runs only when "measureCount" is above 1. Otherwise label 2 is shown and nothing
            ' changes.
            Dim maxValue As Double = 0 '現在の測定値最大値
            Dim minValue As Double = 0 '現在の測定値最低値

            ' Mode 1 selects the judge limits before the extremes are read.
            UnitDataN("autoMinMaxDiv") = 1
            maxValue = UnitDataN("autoMax")
            minValue = UnitDataN("autoMin")

            '警告上・下限値が測定値の範囲を超える場合、測定値に合わせる。
            If maxValue < numWarningMax.Value Then
                numWarningMax.Value = maxValue
            End If
            If minValue > numWarningMin.Value Then
                numWarningMin.Value = minValue
            End If

            numJudgeMax.Value = maxValue
            numJudgeMin.Value = minValue

            ' Sliders are synced only after the boxes hold their final values.
            TrackBarValueSet(sldJudgeMax, numJudgeMax)
            TrackBarValueSet(sldJudgeMin, numJudgeMin)

            'グラフを更新する。
            imgMain.Refresh()

        Else
            'データが存在しない
            lblWarningMes2.Visible = True
        End If

    End Sub

    ''' <summary>警告上・下限の自動設定を行う。</summary>
    Private Sub btnWarningAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarningAuto.Click

        '測定カウントが１より大きい時に動作(統計値が複数値の時)
        If UnitDataN("measureCount") > 1 Then

            Dim maxValue As Double = 0 '現在の測定値最大値
            Dim minValue As Double = 0 '現在の測定値最低値

            ' Mode 2 selects the warning limits before the extremes are read.
            UnitDataN("autoMinMaxDiv") = 2
            maxValue = UnitDataN("autoMax")
            minValue = UnitDataN("autoMin")

            ' Here the judge band is widened instead. Example: autoMin 1 with judge min 2 sets
            ' judge min to 1, so judge min ≤ warning min still holds.
            If maxValue > numJudgeMax.Value Then
                numJudgeMax.Value = maxValue
            End If

            If minValue < numJudgeMin.Value Then
                numJudgeMin.Value = minValue
            End If

            numWarningMax.Value = maxValue
            numWarningMin.Value = minValue

            ' Only the warning sliders are synced; judge sliders keep their previous positions
            ' even if the judge boxes changed above.
            TrackBarValueSet(sldWarningMax, numWarningMax)
            TrackBarValueSet(sldWarningMin, numWarningMin)

            'グラフを更新する。
            imgMain.Refresh()

        Else
            'データが存在しない
            lblWarningMes2.Visible = True

        End If

    End Sub

    ''' <summary>Ｘ座標制限のチェックボックスが押された時に動作します。</summary>
    Private Sub chkDispMaxMin1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDispMaxMin1.CheckStateChanged

        '継続的移動量の再設定。
        'チェックボックスが押されている時のみ移動量を表示幅の千分の一(最小単位は小数点四ケタ)にする。
        If chkDispMaxMin1.Checked = True Then
            ' While the box is checked, the move unit follows the display width through
            ' GetMoveValue; otherwise it is 1.
            MoveUnit = GetMoveValue()
        Else
            MoveUnit = 1
        End If

        ' chkDispMaxMin1 rescales the warning boxes, not the judge boxes.
        DispMaxMin1()

    End Sub

    ''' <summary>Ｙ座標制限のチェックボックスが押された時に動作します。</summary>
    Private Sub chkDispMaxMin2_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDispMaxMin2.CheckStateChanged

        '継続的移動量の再設定。
        'チェックボックスが押されている時のみ移動量を表示幅の千分の一(最小単位は小数点四ケタ)にする。
        If chkDispMaxMin2.Checked = True Then
            ' Same move-unit rule, stored in JudgeMoveUnit for the judge controls.
            JudgeMoveUnit = GetMoveValue()
        Else
            JudgeMoveUnit = 1
        End If

        ' Judge ranges are rescaled first; the warning limits are then brought back inside the
        ' judge limits.
        DispMaxMin2()

        ' Only needed when checked, because narrowing the judge range can leave judge max below
        ' warning max or judge min above warning min.
        If chkDispMaxMin2.Checked = True Then

            '基準上限と警告上限値の大小関係を一致させる
            If numJudgeMax.Value < numWarningMax.Value Then
                numWarningMax.Value = numJudgeMax.Value
            End If
            If numJudgeMin.Value > numWarningMin.Value Then
                numWarningMin.Value = numJudgeMin.Value
            End If

        End If

    End Sub

    ''' <summary>トレンドグラフボタンをチェックした時にデータ更新を行います。</summary>
    Private Sub rdoTrendGraph_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTrendGraph.CheckedChanged

        ' CheckedChanged fires on both checking and unchecking, and Checked is not tested here, so
        ' this runs in either case.
        ChangesubNo()
        imgMain.Refresh()

        ' grpPage is enabled for the trend view and disabled by the histogram handler.
        grpPage.Enabled = True

    End Sub

    ''' <summary>ヒストグラムボタンをチェックした時にデータ更新を行います。</summary>
    Private Sub rdoHistogram_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoHistogram.CheckedChanged

        ' Also runs on uncheck, setting grpPage to False whatever the final selection is.
        ChangesubNo()
        imgMain.Refresh()

        grpPage.Enabled = False

    End Sub


    ''' <summary>
    ''' X軸表示制限がチェックされたら警告上下限の入力範囲を表示領域に合わせて再調整する。
    ''' </summary>
    Private Sub DispMaxMin1()
        ' Bounds are read from the display range boxes.
        Dim maxValueX As Double = 0 '上限値
        Dim minValueX As Double = 0 '下限値
        Dim idxTemp As Long = 0 '色配列のインデックス用値
        Dim warningMaxTmp As Double = 0
        Dim warningMinTmp As Double = 0
        ' The warning values are saved before the ranges change and reassigned after the new range
        ' is applied.
        warningMaxTmp = numWarningMax.Value
        warningMinTmp = numWarningMin.Value

        Try

            maxValueX = numAreaMax.Value
            minValueX = numAreaMin.Value

            If chkDispMaxMin1.Checked = True Then

                ' When checked, both warning boxes accept only values inside the current display
                ' range.
                numWarningMax.MaxValue = maxValueX
                numWarningMax.MinValue = minValueX

                numWarningMin.MaxValue = maxValueX
                numWarningMin.MinValue = minValueX
            Else
                ' When unchecked, both boxes get the wide range ±999999999.9999.
                numWarningMax.MaxValue = 999999999.9999
                numWarningMax.MinValue = -999999999.9999
                numWarningMin.MaxValue = 999999999.9999
                numWarningMin.MinValue = -999999999.9999
            End If


            numWarningMax.Value = warningMaxTmp
            numWarningMin.Value = warningMinTmp


            numWarningMax.Value = warningMaxTmp
            numWarningMin.Value = warningMinTmp

            ' bWarningMax is raised only around the max slider's sync; the min slider is synced
            ' with it lowered.
            bWarningMax = True '最大値が切り替わって、TrackBarのイベントが起動するのを禁止する。
            TrackBarValueSet(sldWarningMax, numWarningMax)
            bWarningMax = False '最大値が切り替わって、TrackBarのイベントが起動するのを許可する。
            TrackBarValueSet(sldWarningMin, numWarningMin)
        Catch ex As Exception

        End Try

        '警告上限が最大の時に最大値へ行く移動ボタンを無効にする
        If numWarningMax.MaxValue = numWarningMax.Value Then
            btnWarningUpR.Enabled = False
        Else
            btnWarningUpR.Enabled = True
        End If
        '警告上限が最小の時に最小値へ行く移動ボタンを無効にする
        If numWarningMax.MinValue = numWarningMax.Value Then
            btnWarningUpL.Enabled = False
        Else
            btnWarningUpL.Enabled = True
        End If
        '警告下限が最大の時に最大値へ行く移動ボタンを無効にする
        If numWarningMin.MaxValue = numWarningMin.Value Then
            btnWarningDwnR.Enabled = False
        Else
            btnWarningDwnR.Enabled = True
        End If
        '警告下限が最小の時に最小値へ行く移動ボタンを無効にする
        If numWarningMin.MinValue = numWarningMin.Value Then
            btnWarningDwnL.Enabled = False
        Else
            btnWarningDwnL.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Y軸表示制限がチェックされたら基準上下限の入力範囲を表示領域に合わせて再調整する。
    ''' </summary>
    Private Sub DispMaxMin2()
        ' Judge ranges use the same display range bounds as the warning ranges.
        Dim maxValueY As Double = 0 '上限値
        Dim minValueY As Double = 0 '下限値
        Dim idxTemp As Integer = 0 '色配列のインデックス用値
        Dim ex As Exception

        Try

            maxValueY = numAreaMax.Value
            minValueY = numAreaMin.Value

            If chkDispMaxMin2.Checked = True Then

                ' When checked, both judge boxes are limited to the display range.
                numJudgeMax.MaxValue = maxValueY '表示領域の上限値に設定
                numJudgeMax.MinValue = minValueY '表示領域の下限値に設定

                numJudgeMin.MaxValue = maxValueY '表示領域の上限値に設定
                numJudgeMin.MinValue = minValueY '表示領域の下限値に設定

            Else
                numJudgeMax.MaxValue = 999999999.9999
                numJudgeMax.MinValue = -999999999.9999
                numJudgeMin.MaxValue = 999999999.9999
                numJudgeMin.MinValue = -999999999.9999
            End If

            ' Reassigning each value to itself runs the box's setter under the new range.
            numJudgeMax.Value = numJudgeMax.Value  '再描写
            numJudgeMin.Value = numJudgeMin.Value  '再描写

            TrackBarValueSet(sldJudgeMax, numJudgeMax)
            ' Only the min slider's sync is bracketed by bJudgeMin; the max slider is synced first
            ' without it.
            bJudgeMin = True '最大値が切り替わって、TrackBarのイベントが起動するのを禁止する。
            TrackBarValueSet(sldJudgeMin, numJudgeMin)
            bJudgeMin = False '最大値が切り替わって、TrackBarのイベントが起動するのを許可する。
        Catch ex

        End Try

        '基準上限が最大の時に最大値へ行く移動ボタンを無効にする
        If numJudgeMax.MaxValue = numJudgeMax.Value Then
            btnJudgeUpR.Enabled = False
        Else
            btnJudgeUpR.Enabled = True
        End If
        '基準上限が最小の時に最小値へ行く移動ボタンを無効にする
        If numJudgeMax.MinValue = numJudgeMax.Value Then
            btnJudgeUpL.Enabled = False
        Else
            btnJudgeUpL.Enabled = True
        End If
        '基準下限が最大の時に最大値へ行く移動ボタンを無効にする
        If numJudgeMin.MaxValue = numJudgeMin.Value Then
            btnJudgeDwnR.Enabled = False
        Else
            btnJudgeDwnR.Enabled = True
        End If
        '基準下限が最小の時に最小値へ行く移動ボタンを無効にする
        If numJudgeMin.MinValue = numJudgeMin.Value Then
            btnJudgeDwnL.Enabled = False
        Else
            btnJudgeDwnL.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' 継続使用するために、移動量を表示スケールの変更に応じて更新する
    ''' </summary>
    Private Function GetMoveValue() As Double
        ' The starting value is replaced on every path below.
        Dim num As Double = MoveUnit

        '移動幅はグラフの表示幅の一千分の一を、小数点第四位(0.0001)から0.1までの単位に丸める

        If numAreaMax.Value - numAreaMin.Value < 10 Then
            num = (numAreaMax.Value - numAreaMin.Value) * 0.001

            ' A zero or negative span also lands here, giving 0.0001.
            If num < 0.0001 Then
                num = 0.0001

            ElseIf num < 0.001 Then
                num = 0.001

            ElseIf num < 0.01 Then
                num = 0.01

            Else
                num = 0.1
            End If

        Else
            ' Spans of 10 or more move by whole units.
            num = 1 '10以上なら1ずつ動く

        End If

        Return num

    End Function

    ''' <summary>上移動のスライダボタン押下時にタイマーを動作させます。</summary>
    Private Sub btnMoveUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMoveUp.MouseDown
        ' btnUpDiv is 12 for up and 13 for down, so code reading it while timGlaphMax runs can
        ' tell the two directions apart.
        btnUpDiv = 12
        ' The 500 ms interval is set before enabling, so holding the button repeats after half a
        ' second.
        Me.timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub

    ''' <summary>上移動のスライダボタン押上時にタイマーを停止させます。</summary>
    Private Sub btnMoveUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMoveUp.MouseUp
        ' Releasing stops the repeat and redraws once with the final position.
        timGlaphMax.Enabled = False
        imgMain.Refresh()
    End Sub

    ''' <summary>下移動のスライダボタン押下時にタイマーを動作させます。</summary>
    Private Sub btnMoveDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMoveDown.MouseDown
        ' Same timer and interval as the up button, with direction code 13.
        btnUpDiv = 13
        Me.timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub

#End Region

End Class
