' Lays out the normal form's light-source, white-balance and calibration tabs, reading and writing
' unit values through UnitDataN, UnitDataS and SetUnitData. A light-mode change stores the new
' mode, reloads data and re-runs DispCommonParam, which places the shared group grpLenSet3 on the
' selected tab page and sets its labels. The white-balance sliders save an "R,G,B" string, and
' both the timer and UpdateWhiteBalanceState turn the CheckWhiteBalance code into a status label.
' Calibration points are rows of lstPointSet holding "(x,y)" image and actual coordinates. The
' radio buttons choose point, value or auto-sampling entry, and btnMakeCalib sends the rows or
' parameters to the unit, then shows the resulting coefficients.
Imports FZ_CustomControl.MessageDialog

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Adjusts the shared layout for tab 4, 6 or 3 of tcNormal2; any other index leaves every
    ''' control as it is.
    ''' </summary>
    Private Sub DispCommonParam()

        Dim tab_idx As Integer

        tab_idx = tcNormal2.SelectedIndex

        ' Adding grpLenSet3 to a tab page's Controls removes it from its previous parent, because
        ' a WinForms control has only one parent, so the group follows whichever tab this method
        ' handles.
        If tab_idx = 4 Then

            ' オートフォーカスパラメーターの設定

            Call UpdateWhiteBalanceState()

            'カメライメージでない
            'オートフォーカスを選択した時
            sldDensity.Visible = False
            lblDensityComment1.Visible = False
            lblIrisDensity.Visible = False
            ' Machine kind 2 gets the third and fourth area comment texts; every other kind gets
            ' the first and second. The height is 92 either way.
            If iMachineKind = 2 Then
                lblAreaComment1.Text = GetText("AreaComment3")
                lblAreaComment2.Text = GetText("AreaComment4")
                grpLenSet3.Height = 92
            Else
                lblAreaComment1.Text = GetText("AreaComment1")
                lblAreaComment2.Text = GetText("AreaComment2")
                grpLenSet3.Height = 92
            End If
            tcNormal2.TabPages(tab_idx).Controls.Add(grpLenSet3)
            grpLenSet3.Visible = True

        ElseIf tab_idx = 6 Then

            ' 画像取得のパラメータ設定

            lblDensityComment1.Visible = False
            lblAreaComment1.Text = GetText("AreaComment1")
            lblAreaComment2.Text = GetText("AreaComment2")
            ' This tab uses a height of 88, not the 92 used on the other tabs.
            grpLenSet3.Height = 88
            tcNormal2.TabPages(tab_idx).Controls.Add(grpLenSet3)
            grpLenSet3.Visible = True


        ElseIf tab_idx = 3 Then

            ' The mode is stored per camera under "lightMode" plus the camera number, the same key
            ' cmbBoxLightMode_SelectedIndexChanged writes, so this reads back the value just
            ' chosen there.
            lightMode = UnitDataN("lightMode" & iCameraNo.ToString)

            ' 光源制御のパラメータ設定

            If lightMode = 0 Then

                grpLenSet3.Visible = False
                lbcLineBright.Location = New Point(13, &H13A)

            End If

            If lightMode = 1 Then

                ' Each light type only hides grpLenSet3 and moves lbcLineBright, with a different
                ' vertical position for the first case.
                Select Case lightTypeName(iCameraNo)
                    Case "FHV-LTM-MC"
                        grpLenSet3.Visible = False
                        lbcLineBright.Location = New Point(13, &H186)
                    Case "FHV-LTM-R", "FHV-LTM-W", "FHV-LTM-IR"
                        grpLenSet3.Visible = False
                        lbcLineBright.Location = New Point(13, &H138)
                    Case Else
                        grpLenSet3.Visible = False
                        lbcLineBright.Location = New Point(13, &H138)
                End Select

            End If

            'カメライメージでない
            'オートフォーカスを選択した時

            Dim blnLenSerarched As Boolean = False

            ' The lens is counted as searched only when the fourth comma field of the first "/"
            ' segment is not "0". For example, "a,b,c,1/…" gives "1", so it counts. The first
            ' segment must have at least four fields, or the index raises an exception.
            Dim strLens As String = UnitDataS("_lens")

            If strLens <> "" Then
                If strLens.Split("/".ToCharArray)(0).Split(",".ToCharArray)(3) <> "0" Then
                    blnLenSerarched = True
                End If
            End If

            ' With no camera image and a searched lens, the group is still moved onto this tab but
            ' both lens groups end hidden, and the method returns before the lightMode 0
            ' repositioning below.
            If existCameraImage = False And blnLenSerarched = True Then

                sldDensity.Visible = False
                lblDensityComment1.Visible = False
                lblIrisDensity.Visible = False
                lblAreaComment1.Text = GetText("AreaComment1")
                lblAreaComment2.Text = GetText("AreaComment2")
                grpLenSet3.Height = 92

                tcNormal2.TabPages(tab_idx).Controls.Add(grpLenSet3)

                grpLenSet2.Visible = False
                grpLenSet3.Visible = False

                Exit Sub

            End If

            grpLenSet2.Visible = False
            grpLenSet3.Visible = False

            If lightMode = 0 Then lbcLineBright.Location = New Point(13, &H13A)

        End If

    End Sub

    ''' <summary>
    ''' Only entry 0 of lightTypeName is refreshed: from the outside-light lookup for index 0 and
    ''' from the internal lookup for index 1. DataLoad then runs before DispCommonParam, so the
    ''' layout is built from the reloaded data.
    ''' </summary>
    Private Sub cmbBoxLightMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBoxLightMode.SelectedIndexChanged

        Select Case cmbBoxLightMode.SelectedIndex
            Case 0
                UnitDataN("lightMode" & iCameraNo) = 0
                'determine lightTypeName
                For tmp As Integer = 0 To 0
                    lightTypeName(tmp) = GetOutsideLightTypeName(tmp)
                Next

            Case 1
                UnitDataN("lightMode" & iCameraNo) = 1
                'determine lightTypeName
                For tmp As Integer = 0 To 0
                    lightTypeName(tmp) = GetInternalLightTypeName(tmp)
                Next
        End Select

        DataLoad()
        DispCommonParam()

    End Sub

#Region "ホワイトバランスタブ"
    ''' <summary>
    ''' Does nothing until the form is initialised. When CheckWhiteBalance is 0, it reads
    ''' AutoWhiteBalance and then loads the three sliders from the unit's per-channel values. Any
    ''' other code leaves the sliders unchanged.
    ''' </summary>
    Private Sub btnWhiteAutoSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhiteAutoSet.Click
        '自動設定実行
        If bInit = False Then Exit Sub

        'ホワイトバランスの自動調整処理
        Dim CheckWhiteBalance As Integer = UnitDataN("CheckWhiteBalance")

        'オートセッティングを実行してよい状態なら
        If CheckWhiteBalance = 0 Then
            '自動設定実行
            Dim AutoWhiteBalance As Double = UnitDataN("AutoWhiteBalance")

            sldRed.Measurement = UnitDataN("whiteBalanceR")
            sldGreen.Measurement = UnitDataN("whiteBalanceG")
            sldBlue.Measurement = UnitDataN("whiteBalanceB")

        End If

    End Sub


    ''' <summary>
    ''' Shared by all three sliders, so any one change rewrites the whole triplet, for example
    ''' "1.2,1,0.8", formatted with ci. The image and histogram are then repainted.
    ''' </summary>
    Private Sub sldWhiteBalance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldRed.ValueChanged, sldGreen.ValueChanged, sldBlue.ValueChanged
        If bInit = False Then Exit Sub

        'ホワイトバランスを行った時の処理

        'ホワイトバランスの保存
        Dim str As String = sldRed.Measurement.ToString(ci) & "," & _
                            sldGreen.Measurement.ToString(ci) & "," & _
                            sldBlue.Measurement.ToString(ci)
        UnitDataS("whiteBalance") = str
        imgMain.Refresh()

        imgHistgram.Refresh()

    End Sub


    Private Sub tmrWhiteBalance_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrWhiteBalance.Tick
        ' Static, so the value survives between ticks. Starting at 1 means the label is first
        ' written when the unit reports any code other than 1.
        Static LastData As Integer = 1

        Dim CheckWhiteBalance As Integer = UnitDataN("CheckWhiteBalance")

        '情報を変更する必要がなければ
        If LastData = CheckWhiteBalance Then
            'すぐに関数を抜ける
            Exit Sub
        End If
        ' Codes other than 0, -1, -2 and -3 leave the label unchanged, but they are still recorded
        ' as LastData.
        Select Case CheckWhiteBalance
            Case 0
                lblAutoSetting.Text = GetText("AutoSetPossible")        '"オートセッティング実行可"
            Case -1
                lblAutoSetting.Text = GetText("AutoSetBright")      '"オートセッティング失敗　(ワークが明るい)"
            Case -2
                lblAutoSetting.Text = GetText("AutoSetDark")        '"オートセッティング失敗　(ワークが暗い)"
            Case -3
                lblAutoSetting.Text = GetText("AutoSetError")       '"オートセッティング失敗　(ホワイトバランスエラー)"
        End Select
        LastData = CheckWhiteBalance
    End Sub

    ''' <summary>
    ''' Unlike the timer tick, this always rewrites the label.
    ''' </summary>
    Private Sub UpdateWhiteBalanceState()

        'ホワイトバランスの自動調整処理
        Dim CheckWhiteBalance As Integer = UnitDataN("CheckWhiteBalance")

        Select Case CheckWhiteBalance
            Case 0
                lblAutoSetting.Text = GetText("AutoSetPossible")        '"オートセッティング実行可"
            Case -1
                lblAutoSetting.Text = GetText("AutoSetBright")      '"オートセッティング失敗　(ワークが明るい)"
            Case -2
                lblAutoSetting.Text = GetText("AutoSetDark")        '"オートセッティング失敗　(ワークが暗い)"
            Case -3
                lblAutoSetting.Text = GetText("AutoSetError")       '"オートセッティング失敗　(ホワイトバランスエラー)"
        End Select

    End Sub

#End Region


    ''' <summary>
    ''' Handles all three radio buttons, so each change clears the point list and resets
    ''' samplingPointNum to 0 before the panel is rebuilt for the checked mode.
    ''' </summary>
    Private Sub rdoPoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPoint.CheckedChanged, rdoVal.CheckedChanged, rdoSampling.CheckedChanged
        If bInit = False Then Exit Sub

        'キャリブレーションポイント入力の方法が変更された時に入力枠を再構成する処理
        lstPointSet.Items.Clear()
        UnitDataN("samplingPointNum") = 0

        If rdoPoint.Checked = True Then
            '点を指定する時
            grpPointSet.TitleText = GetText("PointAppointment")
            lblPintMemo.Visible = True

            btnDelete.Visible = True
            btnEdit.Visible = True
            lstPointSet.Visible = True

            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False

            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False

            btnModel.Visible = False
            btnRegion.Visible = False
            btnSampling.Visible = False

            'アイテム数が１以下ならキャリブレーションボタンを無効にする
            If lstPointSet.Items.Count < 2 Then
                btnMakeCalib.Enabled = False
            Else
                btnMakeCalib.Enabled = True
            End If

            'アイテム数が1以上ならば
            If lstPointSet.Items.Count > 0 Then
                'EditとDeleteボタンを有効にする
                btnEdit.Enabled = True
                btnDelete.Enabled = True
            Else
                'EditとDeleteボタンを無効にする
                btnEdit.Enabled = False
                btnDelete.Enabled = False
            End If

            'タイマーイベントを強制的に発生させる
            'タイマーの時間を短くする
            tmrCalibCursor.Interval = 100

            'タイマーイベントを有効にする
            tmrCalibCursor.Enabled = True

            ' The three modes set operateSamplingNo differently: -1 for point and value entry, 0
            ' for auto-sampling.
            UnitDataN("operateSamplingNo") = -1

        ElseIf rdoVal.Checked = True Then
            '座標値を指定する方法
            grpPointSet.TitleText = GetText("ValueAppointment")
            lblPintMemo.Visible = False

            btnDelete.Visible = False
            btnEdit.Visible = False
            lstPointSet.Visible = False

            lblPoint.Visible = True
            lblOriginPoint.Visible = True
            lblBai.Visible = True

            cmbPoint.Visible = True
            cmbOriginPoint.Visible = True
            numBai.Visible = True

            btnModel.Visible = False
            btnRegion.Visible = False
            btnSampling.Visible = False

            'アイテムをすべて削除した場合でも入力後計算可能
            btnMakeCalib.Enabled = True

            'タイマーイベントを無効にする
            tmrCalibCursor.Enabled = False

            UnitDataN("operateSamplingNo") = -1

        Else
            'オートサンプリングを実行する時
            grpPointSet.TitleText = GetText("Sampling")
            lblPintMemo.Visible = False

            btnDelete.Visible = True
            btnEdit.Visible = True

            lstPointSet.Visible = True

            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False

            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False

            btnModel.Visible = True
            btnRegion.Visible = True
            btnSampling.Visible = True

            'サンプリング終了
            CheckSamplingFase()

            'タイマーイベントを無効にする
            tmrCalibCursor.Enabled = False

            ' Auto-sampling starts operating on sample 0.
            UnitDataN("operateSamplingNo") = 0
        End If

    End Sub

    ''' <summary>
    ''' Removes the focused row and renumbers the rest. Exceptions, for example when no row has
    ''' focus, are swallowed, and the button states below are still recomputed.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim i As Integer
        Dim nIndex As Integer

        Try

            If lstPointSet.Items.Count = 0 Then
                Exit Sub
            ElseIf bInit = False Then
                Exit Sub
            Else
                '削除される行のインデックスを求める
                nIndex = lstPointSet.FocusedItem.Index

                ' In sampling mode the row position tells the unit which sample to drop, so list
                ' rows and sample numbers stay in the same order.
                If rdoSampling.Checked = True Then
                    'オートサンプリングデータのキャンセル
                    UnitDataN("operateSamplingNo") = nIndex
                    Dim DeleteSampling As Double = UnitDataN("DeleteSampling")

                End If

                'データ削除
                lstPointSet.Items.RemoveAt(nIndex)
                'インデックス変更
                For i = nIndex To lstPointSet.Items.Count - 1
                    ' The rows after the removed one move down by one, and their index text is
                    ' reset. For example, with rows 0, 1, 2, deleting 1 leaves the old row 2 at
                    ' index 1 with text "1".
                    lstPointSet.Items(i).Text = i
                Next i

                If lstPointSet.Items.Count > 0 Then
                    'カーソル位置の修正
                    If nIndex >= lstPointSet.Items.Count Then
                        lstPointSet.Items(lstPointSet.Items.Count - 1).Selected = True
                        lstPointSet.Items(lstPointSet.Items.Count - 1).Focused = True
                    Else
                        lstPointSet.Items(nIndex).Selected = True
                        lstPointSet.Items(nIndex).Focused = True
                    End If
                End If

            End If

        Catch ex As Exception
            Exit Try
        End Try


        'オートサンプリングでキャリブレーションを実行している時
        If rdoSampling.Checked = True Then
            CheckSamplingFase()
        End If

        'アイテム数が１以下ならキャリブレーションボタンを無効にする
        If lstPointSet.Items.Count < 2 Then
            btnMakeCalib.Enabled = False
        Else
            btnMakeCalib.Enabled = True
        End If

        ' Edit and Delete are only disabled here, never re-enabled, because rows remain whenever
        ' they were already enabled.
        If lstPointSet.Items.Count = 0 Then
            'EditとDeleteボタンを無効にする
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Point and sampling modes send the list rows; value mode sends the combo indices and
    ''' multiplier. UpdateCalibPara runs even after a failure, so the labels show whatever
    ''' coefficients the unit now holds.
    ''' </summary>
    Private Sub btnMakeCalib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakeCalib.Click
        If bInit = False Then Exit Sub

        If rdoPoint.Checked = True Or rdoSampling.Checked = True Then
            Dim str As String
            Dim i As Integer
            Dim pt As String
            Dim ret As Integer

            '点を入力してキャリブレーション
            'I/Oデータ取込み、（データ数,X1,Y1,X2,Y2,...Xn,Yn)の順で通信
            str = lstPointSet.Items.Count.ToString
            For i = 0 To lstPointSet.Items.Count - 1
                pt = lstPointSet.Items(i).SubItems(1).Text
                ' Mid strips the surrounding parentheses, so each row adds four numbers. For
                ' example, one row "(10,20)" and "(1.5,2.5)" gives "1,10,20,1.5,2.5".
                str = str & "," & Mid(pt, 2, pt.Length - 2)
                pt = lstPointSet.Items(i).SubItems(2).Text
                str = str & "," & Mid(pt, 2, pt.Length - 2)
            Next
            ret = SetUnitData("calibSpecifyingPoint", str)
            If ret <> 0 Then
                'キャリブレーションに失敗
                FZ_CustomControl.MessageDialog.Show(GetText("FailedCalib"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        ElseIf rdoVal.Checked = True Then
            'データを入力してキャリブレーション
            Dim ret As Integer
            Dim str As String

            ' The string is "pointIndex,originIndex,multiplier", for example "2,0,1.5" with the
            ' multiplier formatted using ci.
            str = _
                cmbPoint.SelectedIndex.ToString & "," & _
                cmbOriginPoint.SelectedIndex.ToString & "," & _
                numBai.Value.ToString(ci)
            ret = SetUnitData("calibParameterInput", str)
            If ret <> 0 Then
                'キャリブレーションに失敗
                FZ_CustomControl.MessageDialog.Show(GetText("FailedCalib"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        End If
        Call UpdateCalibPara()
    End Sub

#Region "PointSetting"
    '点指定で点を入力する時の処理
    Public selectDlg As PointSetting
#End Region


    ''' <summary>
    ''' A click adds a point only in point mode on tab 5 and while fewer than three rows exist; a
    ''' fourth click does nothing.
    ''' </summary>
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseDown
        Dim lpt As Point
        Dim bRet As DialogResult

        If bInit = False Then Exit Sub

        If (isEditableParam("calibParameter")) Or (isEditableParam("allEditable")) Then
            With Me.lstPointSet

                If .Items.Count >= 3 Or tcNormal2.SelectedIndex <> 5 Or rdoPoint.Checked = False Then
                    Exit Sub
                End If


                ' The handler is detached while the dialog is modal, so clicks on the image cannot
                ' open a second dialog; it is reattached after the dialog is disposed.
                RemoveHandler imgMain.MouseDown, AddressOf imgMain_MouseDown

                lpt = imgMain.GetLawPoint(e.X, e.Y)
                ' The dialog starts at the clicked image point converted by GetLawPoint, with
                ' actual coordinates 0,0. The coordinates are read back from gpointX/gpointY and
                ' gActualX/gActualY on OK.
                selectDlg = New PointSetting(Me, lpt.X, lpt.Y, 0, 0, 9999.9999, 9999.9999)
                bRet = selectDlg.ShowDialog()

                If bRet = Windows.Forms.DialogResult.OK Then

                    Dim lvi As New ListViewItem
                    lvi.SubItems.Add("(" + gpointX.ToString(ci) + "," + gpointY.ToString(ci) + ")")
                    lvi.SubItems.Add("(" + gActualX.ToString(ci) + "," + gActualY.ToString(ci) + ")")
                    '点を指定する時はデータ消去可能
                    btnEdit.Enabled = True
                    btnDelete.Enabled = True

                    .Items.Add(lvi)
                    ' Each row's text is its zero-based index, matching the renumbering in
                    ' btnDelete_Click.
                    .Items(.Items.Count - 1).Text = CStr(.Items.Count - 1)

                    'アイテム数が１以下ならキャリブレーションボタンを無効にする
                    If lstPointSet.Items.Count < 2 Then
                        btnMakeCalib.Enabled = False
                    Else
                        btnMakeCalib.Enabled = True
                    End If


                    .Items(.Items.Count - 1).Selected = True
                    .Items(.Items.Count - 1).Focused = True
                ElseIf IsNothing(.FocusedItem) = False Then
                    .Items(.FocusedItem.Index).Selected = True
                    .Items(.FocusedItem.Index).Focused = True
                End If

                selectDlg.Dispose()
                ' Clearing selectDlg switches DrawCalibCursor back from the dialog's single cross
                ' to drawing every listed point.
                selectDlg = Nothing
                AddHandler imgMain.MouseDown, AddressOf imgMain_MouseDown
            End With
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Dim nIndex As Integer

        If bInit = False Then Exit Sub

        With Me.lstPointSet

            ' Editing is allowed only on tab 5, with at least one row, in point or sampling mode.
            If .Items.Count <= 0 Or tcNormal2.SelectedIndex <> 5 Or _
             (rdoPoint.Checked = False And rdoSampling.Checked = False) Then
                Exit Sub
            End If

            Try
                nIndex = lstPointSet.FocusedItem.Index

                Dim status As String
                Dim px As Double = 0
                Dim py As Double = 0

                Dim vx As Double = 0
                Dim vy As Double = 0
                Dim bRet As DialogResult

                '点座標呼び出し
                status = lstPointSet.Items(nIndex).SubItems(1).Text.Replace("(", "").Replace(")", "")
                ' InStr gives the 1-based comma position. For "12.5,30" it returns 5, so
                ' Substring(0, 4) gives "12.5" and Substring(5, 2) gives "30". Val then reads each
                ' part with "." as the decimal point.
                px = Val(status.Substring(0, InStr(status, ",") - 1))
                py = Val(status.Substring(InStr(status, ","), status.Length - InStr(status, ",")))

                '実座標呼び出し
                status = lstPointSet.Items(nIndex).SubItems(2).Text.Replace("(", "").Replace(")", "")
                vx = Val(status.Substring(0, InStr(status, ",") - 1))
                vy = Val(status.Substring(InStr(status, ","), status.Length - InStr(status, ",")))

                If Me.rdoPoint.Checked = True Then
                    selectDlg = New PointSetting(Me, px, py, vx, vy, 9999.9999, 9999.9999)
                    bRet = selectDlg.ShowDialog()
                    If bRet = Windows.Forms.DialogResult.OK Then
                        Try
                            lstPointSet.Items(nIndex).SubItems(1).Text = "(" + gpointX.ToString(ci) + "," + gpointY.ToString(ci) + ")"
                            lstPointSet.Items(nIndex).SubItems(2).Text = "(" + gActualX.ToString(ci) + "," + gActualY.ToString(ci) + ")"

                            'アイテム数が１以下ならキャリブレーションボタンを無効にする
                            If lstPointSet.Items.Count < 2 Then
                                btnMakeCalib.Enabled = False
                            Else
                                btnMakeCalib.Enabled = True
                            End If
                        Catch ex As Exception
                            Exit Try
                        End Try
                    End If

                    selectDlg.Dispose()
                    selectDlg = Nothing
                Else

                    ' In sampling mode only the actual coordinates are editable. On OK they are
                    ' written to the unit for the focused sample, and the image position shown is
                    ' read back from the unit's sampling values.
                    Dim smplsetting As New Sampling
                    smplsetting.Owner = Me


                    smplsetting.positionX = vx
                    smplsetting.positionY = vy

                    bRet = smplsetting.ShowDialog()

                    If bRet = Windows.Forms.DialogResult.OK Then

                        UnitDataN("operateSamplingNo") = lstPointSet.FocusedItem.Index
                        UnitDataN("realPositionX") = smplsetting.positionX
                        UnitDataN("realPositionY") = smplsetting.positionY
                        lstPointSet.Items(nIndex).SubItems(1).Text = "(" + UnitDataN("samplingPositionX").ToString(ci) + "," + UnitDataN("samplingPositionY").ToString(ci) + ")"
                        lstPointSet.Items(nIndex).SubItems(2).Text = "(" + UnitDataN("realPositionX").ToString(ci) + "," + UnitDataN("realPositionY").ToString(ci) + ")"

                    End If

                    smplsetting.Dispose()

                    'サンプリング終状態を検知する
                    CheckSamplingFase()
                End If
                lstPointSet.Items(nIndex).Selected = True
                lstPointSet.Items(nIndex).Focused = True

            Catch ex As Exception
                Exit Try
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Repaints at the interval set in rdoPoint_CheckedChanged, so the markers drawn by
    ''' DrawCalibCursor follow list edits.
    ''' </summary>
    Private Sub tmrCalibCursor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCalibCursor.Tick
        '画像上にキャリブレーションポイント入力枠にあるポイントをカーソル表示
        imgMain.Refresh()

        imgHistgram.Refresh()

    End Sub

#Region " 点描画処理 "
    Private Sub imgMain_DisplayUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgMain.DisplayUpdate

        ' Markers are drawn only on tab 5 in point mode. The capture count and time labels are
        ' refreshed on every display update.
        If tcNormal2.SelectedIndex = 5 And rdoPoint.Checked = True Then
            DrawCalibCursor()
        End If

        '画像の再描画終了時に枚数、時間表示を更新する
        Dim combineNum As Double = UnitDataN("combineNum")
        Dim combineTime As Double = UnitDataN("combineTime")
        lblCombineNum.Text = combineNum.ToString
        lblCombineTime.Text = combineTime.ToString & GetText("CaptureMS")

    End Sub

    ''' <summary>
    ''' Each marker is a cross reaching 10 units each way. For example, the point (100,50) gives a
    ''' horizontal line from 90 to 110 at y 50 and a vertical line from 40 to 60 at x 100.
    ''' </summary>
    Private Sub DrawCalibCursor()
        If rdoPoint.Checked = True Then
            Dim Line1X As Double
            Dim Line1Y As Double
            ' While the point dialog is open, only its current point is drawn.
            If (IsNothing(selectDlg) = False) Then
                Line1X = selectDlg.stdPoint.PositionX
                Line1Y = selectDlg.stdPoint.PositionY
                imgMain.DrawLine(Line1X - 10, Line1Y, Line1X + 10, Line1Y)
                imgMain.DrawLine(Line1X, Line1Y - 10, Line1X, Line1Y + 10)
            Else
                '登録・表示処理
                Dim i As Integer
                Dim pt As String
                Dim ptArray() As String
                For i = 0 To lstPointSet.Items.Count - 1
                    pt = lstPointSet.Items(i).SubItems(1).Text
                    ptArray = Split(Mid(pt, 2, pt.Length - 2), ",")
                    ' Rows whose stripped text does not split into exactly two parts are skipped.
                    ' The parts are parsed with ci, the same culture used to write them.
                    If ptArray.Length = 2 Then

                        Line1X = Double.Parse(ptArray(0), ci)
                        Line1Y = Double.Parse(ptArray(1), ci)
                        imgMain.DrawLine(Line1X - 10, Line1Y, Line1X + 10, Line1Y)
                        imgMain.DrawLine(Line1X, Line1Y - 10, Line1X, Line1Y + 10)

                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the six coefficients A–F only if calibParameter splits into exactly six fields, and
    ''' the view value only if calibView splits into exactly two. Otherwise the labels keep their
    ''' previous text.
    ''' </summary>
    Private Sub UpdateCalibPara()
        Dim sPara() As String

        '装置係数の表示
        sPara = Split(UnitDataS("calibParameter"), ",")
        If sPara.Length = 6 Then
            lblCalibAVal.Text = sPara(0)
            lblCalibBVal.Text = sPara(1)
            lblCalibCVal.Text = sPara(2)
            lblCalibDVal.Text = sPara(3)
            lblCalibEVal.Text = sPara(4)
            lblCalibFVal.Text = sPara(5)
        End If

        sPara = Split(UnitDataS("calibView"), ",")
        If sPara.Length = 2 Then
            lblSiya.Text = sPara(0)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Moves figSetArea onto TabPage5 and hides the calibration panels, then edits figure 0 with
    ''' deletion disabled. operateSamplingNo is -1 while the model is edited.
    ''' </summary>
    Private Sub btnModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModel.Click
        'figSetAreaの位置決定
        TabPage5.Controls.Add(figSetArea)
        figSetArea.Visible = True
        GroupPanel6.Visible = False
        grpCalib.Visible = False
        grpPointSet.Visible = False

        'モデルの編集
        UnitDataN("operateSamplingNo") = -1

        figSetArea.DataIdentNum_Figure = 0
        figSetArea.DeleteDisable = True
        figSetArea.SwitchEditMode()

    End Sub

    ''' <summary>
    ''' samplingPointNum gives the number of the new sample, which becomes the last list row if the
    ''' dialog is confirmed.
    ''' </summary>
    Private Sub btnSampling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSampling.Click
        Dim sampNum As Double
        Dim smplsetting As Sampling
        Dim lvi As ListViewItem
        Dim popProgress As Progress
        Dim bRet As DialogResult


        'サンプリングデータの収集
        sampNum = UnitDataN("samplingPointNum")

        popProgress = New Progress
        With popProgress
            .Text = GetText("ProgressTitle")
            .Label1.Text = GetText("ExecuteSampling")

            .Owner = Me
            .Show()
            ' Refresh paints the progress window at once, so its message is visible while
            ' ExecuteSampling is read. The window is disposed right after.
            .Refresh()

            Dim ExecuteSampling As Double = UnitDataN("ExecuteSampling")

            UnitDataN("operateSamplingNo") = sampNum

            .Dispose()
        End With

        smplsetting = New Sampling
        With smplsetting
            .Owner = Me
            bRet = .ShowDialog()

            ' On OK the actual position entered is stored, and the new row pairs the unit's
            ' sampling position with that actual position. On cancel, DeleteSampling is read
            ' instead and no row is added.
            If bRet = Windows.Forms.DialogResult.OK Then

                UnitDataN("realPositionX") = .positionX
                UnitDataN("realPositionY") = .positionY

                lvi = New ListViewItem

                lvi.SubItems.Add("(" + UnitDataN("samplingPositionX").ToString(ci) + "," + UnitDataN("samplingPositionY").ToString(ci) + ")")
                lvi.SubItems.Add("(" + UnitDataN("realPositionX").ToString(ci) + "," + UnitDataN("realPositionY").ToString(ci) + ")")

                lstPointSet.Items.Add(lvi)
                lstPointSet.Items(lstPointSet.Items.Count - 1).Text = CStr(lstPointSet.Items.Count - 1)

                lstPointSet.Items(lstPointSet.Items.Count - 1).Selected = True
                lstPointSet.Items(lstPointSet.Items.Count - 1).Focused = True

            Else
                'データの取得をキャンセル
                Dim DeleteSampling As Double = UnitDataN("DeleteSampling")
                lstPointSet.Focus()
            End If

            .Dispose()
        End With

        'サンプリング終了
        CheckSamplingFase()

        ' Resets the cursor after the dialogs close.
        Cursor.Current = Cursors.Default

    End Sub
End Class
