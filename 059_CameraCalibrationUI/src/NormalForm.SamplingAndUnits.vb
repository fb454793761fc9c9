' Drives the sampling-point tab and the dimension tab of a calibration settings form. Each
' sampling point is stored in UnitDataN under keys with a two-digit index, such as
' samplingPositionX_03 and realPositionX_03, and is shown in lstSamplingSet as "(x,y)" text with
' four decimals. The add and edit handlers write the real coordinates entered in the Sampling
' dialog back to those keys and rebuild the row text from them. MakeUnitList fills the unit combo
' boxes with a leading "none" entry followed by "N.title" entries, which SelectRefUnitNo and the
' combo handlers parse back into unit numbers. SamplingRefreshUISetting recomputes which buttons
' are enabled after each change.
Option Strict Off
Option Explicit On

Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl
Imports ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm


#Region "サンプリング点設定"
    ''' <summary>
    ''' Edits the real coordinates of the focused sampling row: it parses the row's displayed text,
    ''' seeds the Sampling dialog with it, and on OK stores the new values and rewrites the row.
    ''' </summary>
    Private Sub btnEditSampling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSampling.Click
        ' Clicks are ignored until bInit is set.
        If Not bInit Then Exit Sub
        Dim iSamplingNum As Integer
        Dim OldPositionX As Double
        Dim OldPositionY As Double
        Dim OldRealPositionX As Double
        Dim OldRealPositionY As Double
        Dim buff As String
        Dim buff2 As String

        With lstSamplingSet
            If .Items.Count <= 0 Then
                Exit Sub
            End If

            Try
                ' Any exception in this block ends the handler through the empty Catch and leaves
                ' the list unchanged, including the case where no item is focused.
                iSamplingNum = lstSamplingSet.FocusedItem.Index

                OldPositionX = 0.0#
                OldPositionY = 0.0#
                OldRealPositionX = 0.0#
                OldRealPositionY = 0.0#

                ' 旧データをDialogの初期値に使用
                buff = lstSamplingSet.Items(iSamplingNum).SubItems(1).Text.Replace("(", "")
                buff2 = buff.Replace(")", "")
                ' Example: "(12.5000,3.2500)" loses its brackets and becomes "12.5000,3.2500"
                ' (length 14). InStr gives the 1-based comma position 8, so Substring(0,7) is
                ' "12.5000" and Substring(8,6) is "3.2500". Val reads them with "." as the decimal
                ' point.
                OldPositionX = Val(buff2.Substring(0, InStr(buff2, ",") - 1))
                OldPositionY = Val(buff2.Substring(InStr(buff2, ","), buff2.Length - (InStr(buff2, ","))))
                buff = lstSamplingSet.Items(iSamplingNum).SubItems(2).Text.Replace("(", "")
                buff2 = buff.Replace(")", "")
                OldRealPositionX = Val(buff2.Substring(0, InStr(buff2, ",") - 1))
                OldRealPositionY = Val(buff2.Substring(InStr(buff2, ","), buff2.Length - (InStr(buff2, ","))))

                ' Only the real coordinates seed the dialog. The sampled image position is not
                ' editable here.
                Dim dlgSampling As New Sampling

                dlgSampling.Owner = Me

                ' 直前の値で初期化
                dlgSampling.positionX = OldRealPositionX
                dlgSampling.positionY = OldRealPositionY

                If dlgSampling.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The index is written to operateSamplingNo before the real X/Y. The keys use
                    ' Format(index,"00"), so index 3 writes realPositionX_03 and realPositionY_03.
                    UnitDataN("operateSamplingNo") = iSamplingNum
                    UnitDataN("realPositionX_" & Format(iSamplingNum, "00")) = dlgSampling.positionX
                    UnitDataN("realPositionY_" & Format(iSamplingNum, "00")) = dlgSampling.positionY
                    ' Both columns are rebuilt from UnitDataN rather than from the dialog, so the
                    ' row shows the values as stored, formatted with "0.0000" (12.5 becomes
                    ' "12.5000").
                    lstSamplingSet.Items(iSamplingNum).SubItems(1).Text = "(" & Format(UnitDataN("samplingPositionX_" & Format(iSamplingNum, "00")), "0.0000").ToString(ci) & "," & Format(UnitDataN("samplingPositionY_" & Format(iSamplingNum, "00")), "0.0000").ToString(ci) & ")"
                    lstSamplingSet.Items(iSamplingNum).SubItems(2).Text = "(" & Format(UnitDataN("realPositionX_" & Format(iSamplingNum, "00")), "0.0000").ToString(ci) & "," & Format(UnitDataN("realPositionY_" & Format(iSamplingNum, "00")), "0.0000").ToString(ci) & ")"
                End If

                dlgSampling.Dispose()

                ' Re-focuses and selects the edited row so later edit or delete actions still
                ' target it.
                .Items(iSamplingNum).Focused = True
                .Items(iSamplingNum).Selected = True
            Catch ex As Exception
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Opens the area editor for figure 0 on the sampling tab. The four model/region handlers
    ''' differ only in the figure index (0 to 3) and the image sub-number: X for figures 0 and 1, Y
    ''' for 2 and 3.
    ''' </summary>
    Private Sub btnModelX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelX.Click
        Call Me.tabSampling.Controls.Add(Me.figSetArea)

        Me.figSetArea.Visible = True
        Me.grpSamplingSet.Visible = False
        Me.grpDisplay.Visible = False

        Me.figSetArea.FigureMax = GetFigureMax(0)
        Me.figSetArea.DataIdentNum_Figure = 0
        Me.figSetArea.LineArrowMode = False

        ' FigureMax, DataIdentNum_Figure and LineArrowMode are all set before SwitchEditMode is
        ' called.
        Me.figSetArea.SwitchEditMode()

        ' The current image sub-number is kept in subNo before imgMain is switched to the unit
        ' image for X.
        Me.subNo = imgMain.subNo
        Me.imgMain.subNo = Me.SUBNO_UNITIMAGEX

        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Region editor for figure 1. It uses the same X unit image as the model button.
    ''' </summary>
    Private Sub btnRegionX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegionX.Click
        Call Me.tabSampling.Controls.Add(Me.figSetArea)

        Me.figSetArea.Visible = True
        Me.grpSamplingSet.Visible = False
        Me.grpDisplay.Visible = False

        Me.figSetArea.FigureMax = GetFigureMax(1)
        Me.figSetArea.DataIdentNum_Figure = 1
        Me.figSetArea.LineArrowMode = False

        Me.figSetArea.SwitchEditMode()

        Me.subNo = Me.imgMain.subNo
        Me.imgMain.subNo = Me.SUBNO_UNITIMAGEX

        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Model editor for figure 2. It shows the Y unit image.
    ''' </summary>
    Private Sub btnModelY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelY.Click
        Call Me.tabSampling.Controls.Add(Me.figSetArea)

        Me.figSetArea.Visible = True
        Me.grpSamplingSet.Visible = False
        Me.grpDisplay.Visible = False

        Me.figSetArea.FigureMax = GetFigureMax(2)
        Me.figSetArea.DataIdentNum_Figure = 2
        Me.figSetArea.LineArrowMode = False

        Me.figSetArea.SwitchEditMode()

        Me.subNo = Me.imgMain.subNo
        Me.imgMain.subNo = Me.SUBNO_UNITIMAGEY

        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Region editor for figure 3. It shows the Y unit image.
    ''' </summary>
    Private Sub btnRegionY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegionY.Click
        Call Me.tabSampling.Controls.Add(Me.figSetArea)

        Me.figSetArea.Visible = True
        Me.grpSamplingSet.Visible = False
        Me.grpDisplay.Visible = False

        Me.figSetArea.FigureMax = GetFigureMax(3)
        Me.figSetArea.DataIdentNum_Figure = 3
        Me.figSetArea.LineArrowMode = False

        Me.figSetArea.SwitchEditMode()

        Me.subNo = imgMain.subNo
        Me.imgMain.subNo = Me.SUBNO_UNITIMAGEY

        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Adds a new sampling point. The unit performs the sampling, its new point count gives the
    ''' index of the point, and the Sampling dialog collects the point's real coordinates.
    ''' Cancelling asks the unit to delete the point again.
    ''' </summary>
    Private Sub btnSampling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSampling.Click
        ' 点数オーバーチェック
        If lstSamplingSet.Items.Count >= MAX_POINT Then
            ' The memo label reports the MAX_POINT limit, and no sampling is run.
            Me.lblSamplingMemo.Visible = True
            Exit Sub
        End If
        Me.lblSamplingMemo.Visible = False

        ' 同一モードか
        If rioSamplingModeSame.Checked Then
            ' 同一設定で同一ユニットを選択。
            UnitDataN("samplingUnitY") = UnitDataN("samplingUnitX")
        End If

        ' サンプリング実行
        If Me.SetUnitData("executeSampling", 0) <> 0 Then
            ' A nonzero result from executeSampling aborts the add, leaving the list and
            ' operateSamplingNo untouched.
            MessageDialog.Show(Me.GetText("ErrExecuteSamping"), Me.GetText("ErrMsgTitle"), MessageBoxButtons.OK)
            Exit Sub
        End If

        ' 処理中表示
        Dim dlgProgress As New Progress
        ' The progress dialog is shown only while the new point's index is read, and is disposed
        ' right after.
        dlgProgress.Text = Me.GetText("ProgressTitle")
        dlgProgress.Label1.Text = Me.GetText("ExecuteSampling")
        dlgProgress.Owner = Me
        dlgProgress.Show()
        dlgProgress.Refresh()

        Dim iSamplingNo As Integer
        ' The previous operating index is kept so a cancel can restore it.
        iSamplingNo = CInt(UnitDataN("operateSamplingNo"))
        Dim iAddSamplingNo As Double

        ' The new point is the last one the unit holds. If samplingPointNum is 4 after sampling,
        ' the new index is 3 and its keys end in _03.
        iAddSamplingNo = UnitDataN("samplingPointNum") - 1
        UnitDataN("operateSamplingNo") = iAddSamplingNo

        dlgProgress.Dispose()
        Me.imgMain.Refresh()

        Dim dlgSampling As New Sampling
        dlgSampling.Owner = Me

        ' On OK the real coordinates are stored under the new index and a row is appended.
        If dlgSampling.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            UnitDataN("realPositionX_" & Format(iAddSamplingNo, "00")) = dlgSampling.positionX
            UnitDataN("realPositionY_" & Format(iAddSamplingNo, "00")) = dlgSampling.positionY
            Dim lvi As New ListViewItem
            ' A new ListViewItem already has one empty subitem for the text column, so these two
            ' Adds become SubItems(1) and SubItems(2), the columns the edit handler parses.
            lvi.SubItems.Add("(" & Format(UnitDataN("samplingPositionX_" & Format(iAddSamplingNo, "00")), "0.0000").ToString(ci) & "," & Format(UnitDataN("samplingPositionY_" & Format(iAddSamplingNo, "00")), "0.0000").ToString(ci) & ")")
            lvi.SubItems.Add("(" & Format(UnitDataN("realPositionX_" & Format(iAddSamplingNo, "00")), "0.0000").ToString(ci) & "," & Format(UnitDataN("realPositionY_" & Format(iAddSamplingNo, "00")), "0.0000").ToString(ci) & ")")
            Dim iNowIndex As Integer
            With Me.lstSamplingSet
                .Items.Add(lvi)
                ' Clears focus and selection from the previous row so that only the new row ends
                ' up selected.
                If .Items.Count > 1 AndAlso Not .FocusedItem Is Nothing Then
                    iNowIndex = .FocusedItem.Index
                    .Items(iNowIndex).Focused = False
                    .Items(iNowIndex).Selected = False
                End If

                ' The first column shows the row's zero-based index. The Integer is converted to
                ' text implicitly because Option Strict is Off.
                .Items(.Items.Count - 1).Text = .Items.Count - 1

                .Items(.Items.Count - 1).Focused = True
                .Items(.Items.Count - 1).Selected = True
            End With
            Me.SamplingRefreshUISetting()
        Else
            ' キャンセル時の処理
            UnitDataN("deleteSampling") = 0
            UnitDataN("operateSamplingNo") = iSamplingNo
            Me.lstSamplingSet.Focus()
        End If

        dlgSampling.Dispose()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Me.imgMain.Refresh()

    End Sub

    Private Sub btnClearSampling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSampling.Click
        ' Answering No leaves everything as it was.
        If MessageDialog.Show(Me.GetText("ClearAlertMessage"), Me.GetText("EditAlertTitle"), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The list is cleared and initialSampling is written. With zero rows, the refresh below
        ' disables the edit, delete and clear buttons.
        Me.lstSamplingSet.Items.Clear()
        UnitDataN("initialSampling") = 0
        Me.SamplingRefreshUISetting()
        Me.imgMain.Refresh()
    End Sub


    ''' <summary>
    ''' Tracks the operating index from the list. It only acts when exactly one row is selected and
    ''' a row is focused.
    ''' </summary>
    Private Sub lstSamplingSet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSamplingSet.SelectedIndexChanged
        If Me.lstSamplingSet.Items.Count = 0 Or bInit = False Then Exit Sub
        ' フォーカスチェック
        If Not lstSamplingSet.FocusedItem Is Nothing AndAlso (lstSamplingSet.SelectedIndices.Count = 1 And lstSamplingSet.FocusedItem.Index >= 0) Then
            ' 操作インデックスの設定
            UnitDataN("operateSamplingNo") = lstSamplingSet.FocusedItem.Index
            ' UI設定
            Me.SamplingRefreshUISetting()
            Me.imgMain.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Sets control enablement from the sampling mode, the unit combos and the list contents. Combo
    ''' index 0 is the "none" entry added by MakeUnitList, so a nonzero index means a unit is
    ''' chosen.
    ''' </summary>
    Private Sub SamplingRefreshUISetting()
        Dim CalibModelNo As Double

        ' モード:別モード
        If Me.rioSamplingModeDiff.Checked Then
            Me.cmbUnitSelectX.Enabled = True
            Me.cmbUnitSelectY.Enabled = True

            ' The model button also needs GetUnitData to return 0 when asked for CalibModelNo from
            ' the chosen unit. The value it reads is not used. And does not short-circuit, so the
            ' query is made even when "none" is selected.
            Me.btnModelX.Enabled = (Me.cmbUnitSelectX.SelectedIndex <> 0) And (GetUnitData(CInt(UnitDataN("samplingUnitX")), "CalibModelNo", CalibModelNo) = 0)
            Me.btnRegionX.Enabled = Me.cmbUnitSelectX.SelectedIndex <> 0
            Me.btnModelY.Enabled = (Me.cmbUnitSelectY.SelectedIndex <> 0) And (GetUnitData(CInt(UnitDataN("samplingUnitY")), "CalibModelNo", CalibModelNo) = 0)
            Me.btnRegionY.Enabled = Me.cmbUnitSelectY.SelectedIndex <> 0

            Me.btnSampling.Enabled = (Me.cmbUnitSelectX.SelectedIndex <> 0) And (Me.cmbUnitSelectY.SelectedIndex <> 0)
            ' モード:同一モード
        ElseIf Me.rioSamplingModeSame.Checked Then
            ' In same mode the Y unit follows X (btnSampling copies samplingUnitX to
            ' samplingUnitY), so every Y control is disabled.
            Me.cmbUnitSelectX.Enabled = True
            Me.cmbUnitSelectY.Enabled = False

            Me.btnModelX.Enabled = (Me.cmbUnitSelectX.SelectedIndex <> 0) And (GetUnitData(CInt(UnitDataN("samplingUnitX")), "CalibModelNo", CalibModelNo) = 0)
            Me.btnRegionX.Enabled = Me.cmbUnitSelectX.SelectedIndex <> 0
            Me.btnModelY.Enabled = False
            Me.btnRegionY.Enabled = False

            Me.btnSampling.Enabled = Me.cmbUnitSelectX.SelectedIndex <> 0
        End If

        ' サンプリング点が1つの時は、ボタンを活性化しない
        If Me.lstSamplingSet.Items.Count < 2 Then
            Me.btnMakeCalibSampling.Enabled = False
        Else
            Me.btnMakeCalibSampling.Enabled = True
        End If

        ' 操作インデックスが有効かどうか
        If Me.lstSamplingSet.Items.Count > 0 Then
            ' Edit and delete need a valid operating index (not -1) and a focused row.
            Me.btnEditSampling.Enabled = (CInt(UnitDataN("operateSamplingNo")) <> -1) And Not Me.lstSamplingSet.FocusedItem Is Nothing
            Me.btnDeleteSampling.Enabled = (CInt(UnitDataN("operateSamplingNo")) <> -1) And Not Me.lstSamplingSet.FocusedItem Is Nothing
            Me.btnClearSampling.Enabled = True
        Else
            Me.btnEditSampling.Enabled = False
            Me.btnDeleteSampling.Enabled = False
            Me.btnClearSampling.Enabled = False
        End If

        ' Mirrors the MAX_POINT check in btnSampling_Click, so the memo stays visible while the
        ' list is full.
        If Me.lstSamplingSet.Items.Count >= MAX_POINT Then
            Me.lblSamplingMemo.Visible = True
        Else
            Me.lblSamplingMemo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' When samplingMode is nonzero, the Y reference option is disabled. If it was checked, the
    ''' check moves to X first so a disabled option never stays selected.
    ''' </summary>
    Private Sub DispSetSamplingRefresh()
        If UnitDataN("samplingMode") = 0 Then
            Me.rdoYRefUnit.Enabled = True
        Else
            If Me.rdoYRefUnit.Checked Then
                Me.rdoXRefUnit.Checked = True
            End If
            Me.rdoYRefUnit.Enabled = False
        End If
    End Sub

#End Region


#Region "長寸計測設定"
    ''' <summary>
    ''' Fills the unit combos by scanning unit indices from 0 upward. Units with CalibEnable 2 go
    ''' only to the width combo, and units with CalibEnable 1 go to the other four combos. Each
    ''' entry is "N.title", with a "*" prefix when GetDisableUnit is nonzero; unit 5 titled "Search"
    ''' appears as "5.Search" or "*5.Search".
    ''' </summary>
    Private Sub MakeUnitList()
        Call Me.cmbUnitSelectX.Items.Clear()
        Call Me.cmbUnitSelectY.Items.Clear()
        Call Me.cmbWidthUnitNo.Items.Clear()
        Call Me.cmbPointUnitNo1.Items.Clear()
        Call Me.cmbPointUnitNo2.Items.Clear()

        ' 最初に[なし]を設定
        Call Me.cmbUnitSelectX.Items.Add(Me.GetText("cmbUnitNone"))
        Call Me.cmbUnitSelectY.Items.Add(Me.GetText("cmbUnitNone"))
        Call Me.cmbWidthUnitNo.Items.Add(Me.GetText("cmbUnitNone"))
        Call Me.cmbPointUnitNo1.Items.Add(Me.GetText("cmbUnitNone"))
        Call Me.cmbPointUnitNo2.Items.Add(Me.GetText("cmbUnitNone"))

        Dim i As Integer
        Dim CalibEnable As Double

        i = 0
        Do
            CalibEnable = 0.0#
            ' CalibEnable is reset before every call so that a value from the previous unit cannot
            ' carry over if the call leaves it unwritten.
            GetUnitData(i, "CalibEnable", CalibEnable)

            If CalibEnable <> 0.0# Then
                If CInt(CalibEnable) = 2 Then
                    If DisableUnit.GetDisableUnit(i) = 0 Then
                        Call Me.cmbWidthUnitNo.Items.Add(i.ToString & "." & GetUnitTitle(i))
                    Else
                        Call Me.cmbWidthUnitNo.Items.Add("*" & i.ToString & "." & GetUnitTitle(i))
                    End If
                ElseIf CInt(CalibEnable) = 1 Then
                    If DisableUnit.GetDisableUnit(i) = 0 Then
                        Call Me.cmbUnitSelectX.Items.Add(i.ToString & "." & GetUnitTitle(i))
                        Call Me.cmbUnitSelectY.Items.Add(i.ToString & "." & GetUnitTitle(i))
                        Call Me.cmbPointUnitNo1.Items.Add(i.ToString & "." & GetUnitTitle(i))
                        Call Me.cmbPointUnitNo2.Items.Add(i.ToString & "." & GetUnitTitle(i))
                    Else
                        Call Me.cmbUnitSelectX.Items.Add("*" & i.ToString & "." & GetUnitTitle(i))
                        Call Me.cmbUnitSelectY.Items.Add("*" & i.ToString & "." & GetUnitTitle(i))
                        Call Me.cmbPointUnitNo1.Items.Add("*" & i.ToString & "." & GetUnitTitle(i))
                        Call Me.cmbPointUnitNo2.Items.Add("*" & i.ToString & "." & GetUnitTitle(i))
                    End If
                End If
            Else
                ' A unit with no calibration flag and an empty item ident ends the scan. Otherwise
                ' the scan stops after index 9999.
                If GetUnitItemIdent(i) = "" Then
                    Exit Do
                End If
            End If
            i = i + 1
        Loop Until i > 9999
    End Sub

    ''' <summary>
    ''' Selects, in each of five combos, the entry whose parsed unit number matches the stored key.
    ''' If no entry matches, it falls back to "none" at index 0.
    ''' </summary>
    Private Sub SelectRefUnitNo()
        Dim i As Integer
        Dim wNo As Integer
        Dim preFix As Integer = 0
        Dim buff As String
        Dim p As Integer

        '基準ユニット(X)
        For i = 0 To Me.cmbUnitSelectX.Items.Count - 1
            buff = Me.cmbUnitSelectX.Items(i).ToString
            If buff.Substring(0, 1) <> "*" Then
                preFix = 0
            Else
                preFix = 1
            End If
            ' 番号になる. "" don't dmp's figure no
            p = (InStr(buff, ".")) - 1
            If p > 0 Then
                wNo = CInt(buff.Substring(preFix, p - preFix))
            Else
                wNo = -1
            End If
            If wNo = UnitDataN("samplingUnitX") Then
                Me.cmbUnitSelectX.SelectedIndex = i
                Exit For
            End If
        Next
        ' i only equals Items.Count when the loop ran to the end without an Exit For, meaning
        ' nothing matched.
        If i = Me.cmbUnitSelectX.Items.Count Then
            Me.cmbUnitSelectX.SelectedIndex = 0
        End If

        '基準ユニット(Y)
        For i = 0 To Me.cmbUnitSelectY.Items.Count - 1
            buff = Me.cmbUnitSelectY.Items(i).ToString
            If buff.Substring(0, 1) <> "*" Then
                preFix = 0
            Else
                preFix = 1
            End If
            ' 番号になる. "" don't dmp's figure no
            p = (InStr(buff, ".")) - 1
            If p > 0 Then
                wNo = CInt(buff.Substring(preFix, p - preFix))
            Else
                wNo = -1
            End If
            If wNo = UnitDataN("samplingUnitY") Then
                Me.cmbUnitSelectY.SelectedIndex = i
                Exit For
            End If
        Next
        If i = Me.cmbUnitSelectY.Items.Count Then
            Me.cmbUnitSelectY.SelectedIndex = 0
        End If

        '長寸ユニット
        For i = 0 To Me.cmbWidthUnitNo.Items.Count - 1
            buff = Me.cmbWidthUnitNo.Items(i).ToString
            If buff.Substring(0, 1) <> "*" Then
                preFix = 0
            Else
                preFix = 1
            End If
            ' 番号になる. "" don't dmp's figure no
            p = (InStr(buff, ".")) - 1
            If p > 0 Then
                wNo = CInt(buff.Substring(preFix, p - preFix))
            Else
                wNo = -1
            End If
            If wNo = UnitDataN("dimWidthUnit") Then
                Me.cmbWidthUnitNo.SelectedIndex = i
                Exit For
            End If
        Next
        If i = Me.cmbWidthUnitNo.Items.Count Then
            Me.cmbWidthUnitNo.SelectedIndex = 0
        End If

        '距離ユニット(1)
        For i = 0 To Me.cmbPointUnitNo1.Items.Count - 1
            buff = Me.cmbPointUnitNo1.Items(i).ToString
            If buff.Substring(0, 1) <> "*" Then
                preFix = 0
            Else
                preFix = 1
            End If
            ' 番号になる. "" don't dmp's figure no
            p = (InStr(buff, ".")) - 1
            If p > 0 Then
                wNo = CInt(buff.Substring(preFix, p - preFix))
            Else
                wNo = -1
            End If
            If wNo = UnitDataN("dimPointUnit1") Then
                Me.cmbPointUnitNo1.SelectedIndex = i
                Exit For
            End If
        Next
        If i = Me.cmbPointUnitNo1.Items.Count Then
            Me.cmbPointUnitNo1.SelectedIndex = 0
        End If

        '距離ユニット(2)
        For i = 0 To Me.cmbPointUnitNo2.Items.Count - 1
            buff = Me.cmbPointUnitNo2.Items(i).ToString
            If buff.Substring(0, 1) <> "*" Then
                preFix = 0
            Else
                preFix = 1
            End If
            ' 番号になる. "" don't dmp's figure no
            p = (InStr(buff, ".")) - 1
            If p > 0 Then
                wNo = CInt(buff.Substring(preFix, p - preFix))
            Else
                wNo = -1
            End If
            If wNo = UnitDataN("dimPointUnit2") Then
                Me.cmbPointUnitNo2.SelectedIndex = i
                Exit For
            End If
        Next
        If i = Me.cmbPointUnitNo2.Items.Count Then
            Me.cmbPointUnitNo2.SelectedIndex = 0
        End If

    End Sub

    Private Sub cmbDimOrigin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDimOrigin.SelectedIndexChanged

        Call DimRefreshUISetting()

    End Sub

    ''' <summary>
    ''' Stores the selected width unit number in dimWidthUnit. DimeSubNoChange runs first, and the
    ''' UI refresh and redraw run after the key is written. Setting SelectedIndex in SelectRefUnitNo
    ''' also raises this handler.
    ''' </summary>
    Private Sub cmbWidthUnitNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWidthUnitNo.SelectedIndexChanged
        Call DimeSubNoChange()

        Dim index As Integer
        Dim preFix As Integer = 0
        Dim Buff As String

        Buff = Me.cmbWidthUnitNo.SelectedItem.ToString
        If Buff.Substring(0, 1) <> "*" Then
            preFix = 0
        Else
            preFix = 1
        End If
        ' 番号になる. "" don't dmp's figure no
        index = InStr(Buff, ".") - 1
        If index > 0 Then
            UnitDataN("dimWidthUnit") = CInt(Buff.Substring(preFix, index - preFix))
        Else
            UnitDataN("dimWidthUnit") = -1
        End If

        Me.DimRefreshUISetting()
        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Same parsing as the width handler, stored in dimPointUnit1.
    ''' </summary>
    Private Sub cmbPointUnitNo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPointUnitNo1.SelectedIndexChanged
        Call DimeSubNoChange()
        Dim index As Integer
        Dim preFix As Integer = 0
        Dim Buff As String

        Buff = Me.cmbPointUnitNo1.SelectedItem.ToString
        If Buff.Substring(0, 1) <> "*" Then
            preFix = 0
        Else
            preFix = 1
        End If
        ' 番号になる. "" don't dmp's figure no
        index = InStr(Buff, ".") - 1
        If index > 0 Then
            UnitDataN("dimPointUnit1") = CInt(Buff.Substring(preFix, index - preFix))
        Else
            UnitDataN("dimPointUnit1") = -1
        End If

        Me.DimRefreshUISetting()
        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Same parsing as the width handler, stored in dimPointUnit2.
    ''' </summary>
    Private Sub cmbPointUnitNo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPointUnitNo2.SelectedIndexChanged
        Call DimeSubNoChange()

        Dim index As Integer
        Dim preFix As Integer = 0
        Dim Buff As String

        Buff = Me.cmbPointUnitNo2.SelectedItem.ToString()
        If Buff.Substring(0, 1) <> "*" Then
            preFix = 0
        Else
            preFix = 1
        End If
        ' 番号になる. "" don't dmp's figure no
        index = InStr(Buff, ".") - 1
        If index > 0 Then
            UnitDataN("dimPointUnit2") = CInt(Buff.Substring(preFix, index - preFix))
        Else
            UnitDataN("dimPointUnit2") = -1
        End If

        Me.DimRefreshUISetting()
        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Opens the area editor for figure 4 on the dimension tab. Unlike the sampling areas, it turns
    ''' LineArrowMode on.
    ''' </summary>
    Private Sub btnRegionWidth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegionWidth.Click
        Call Me.tabDimesion.Controls.Add(Me.figSetArea)

        Me.figSetArea.Visible = True
        Me.grpDisplay.Visible = False
        Me.grpDimensionSet.Visible = False

        Me.figSetArea.FigureMax = GetFigureMax(4)
        Me.figSetArea.DataIdentNum_Figure = 4
        Me.figSetArea.LineArrowMode = True

        Me.figSetArea.SwitchEditMode()

        ' The current image sub-number is kept in subNo before imgMain switches to the width unit
        ' image.
        Me.subNo = imgMain.subNo
        Me.imgMain.subNo = Me.SUBNO_UNITIMAGEWIDTH

        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Runs the dimension sampling in the unit. A nonzero result shows the error message, and the
    ''' image is redrawn either way.
    ''' </summary>
    Private Sub btnDimSampling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDimSampling.Click
        ' サンプリング
        If Me.SetUnitData("executeDimSampling", 0) <> 0 Then
            MessageDialog.Show(Me.GetText("ErrExecuteSamping"), Me.GetText("ErrMsgTitle"), MessageBoxButtons.OK)
        End If

        Me.imgMain.Refresh()
    End Sub


#End Region

End Class
