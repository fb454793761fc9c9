' Event handlers and helpers for the camera image settings form: a one-shot sampling with image
' refreshes, filter and gradient display updates, white-balance ranges and auto-set status, and
' calibration input in three modes (points clicked on the image, direct values, or sampled
' positions), plus model setup. Parameters are exchanged by name through get_UnitDataN,
' set_UnitDataN and related calls, and some reads whose results are discarded serve only to run
' unit-side actions. Most handlers do nothing while bInit is False, so loading controls during
' initial drawing does not write parameters back. Calibration points live in lstPointSet, where
' each row's Text is its zero-based position and subitems 1 and 2 hold "(x,y)" image and actual
' coordinates. Delete, edit and calibrate read those rows back. While selectDlg is not Nothing,
' DrawCalibCursor marks the dialog's point instead of the listed points.
Imports FZ_FormBase
Imports TypeCommonMacro
Imports FZ_CustomControl


Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '１回サンプリング

    Private Sub btn1Shot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1Shot.Click

        'パラメータ転送
        get_UnitDataN("1shot")

        '画像データ再描画
        imgMain.Refresh()
        ' All nine small image controls are repainted along with imgMain, so every view shows the
        ' state after the one-shot request.
        img1.Refresh()
        img2.Refresh()
        img3.Refresh()
        img4.Refresh()
        img5.Refresh()
        img6.Refresh()
        img7.Refresh()
        img8.Refresh()
        img9.Refresh()

        'パラメータの再描画
        Dim val As Double
        ' The input time is read back after the one-shot and shown with inputTimeUnitText
        ' appended, for example 12.5 displays as "12.5" followed by that unit text.
        val = get_UnitDataN("inputTime")
        lblInputTimeValue.Text = val.ToString + inputTimeUnitText

    End Sub

    ''' <summary>
    ''' One handler serves every shape, texture and full-light control of all three shape sets; it
    ''' only repaints imgMain, so the new filter values are applied in the paint path rather than
    ''' here.
    ''' </summary>
    Private Sub updateFilterImage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ckbEnableShape1.CheckStateChanged, sldShapeSize1.ValueChanged, sldShapeNoise1.ValueChanged, _
        sldShapeContrast1.ValueChanged, sldClipping1.ValueChanged, _
        ckbEnableShape2.CheckStateChanged, sldShapeSize2.ValueChanged, sldShapeNoise2.ValueChanged, _
        sldShapeContrast2.ValueChanged, sldClipping2.ValueChanged, _
        ckbEnableShape3.CheckStateChanged, sldShapeSize3.ValueChanged, sldShapeNoise3.ValueChanged, _
        sldShapeContrast3.ValueChanged, sldClipping3.ValueChanged, _
        sldShapeSizeMargin1.ValueChanged, sldShapeRateXY1.ValueChanged, _
        sldShapeSizeMargin2.ValueChanged, sldShapeRateXY2.ValueChanged, _
        sldShapeSizeMargin3.ValueChanged, sldShapeRateXY3.ValueChanged, _
        sldTextureContrast.ValueChanged, sldTextureHalationCutLev.ValueChanged, _
        ckbEnableTexture.CheckStateChanged, ckbEnableFullLight.CheckStateChanged

        '画像リフレッシュ
        imgMain.Refresh()
    End Sub


    '指定座標を取得
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        ' Mouse position is turned into image coordinates by subtracting the display origin and
        ' dividing by the magnification; a click at X=250 with origin.X=50 and magnification 2
        ' gives posx=100.
        Dim posx As Double = (e.X - imgMain.origin.X) / imgMain.GetMagnification
        Dim posy As Double = (e.Y - imgMain.origin.Y) / imgMain.GetMagnification
        ' Both guide coordinates are stored before any repaint so that the paint reads the new
        ' position.
        set_UnitDataN("guideX", posx)
        set_UnitDataN("guidey", posy)

        ' The guide point is redrawn at once only while bThFreDiv is set; otherwise the stored
        ' position shows on the next repaint.
        If bThFreDiv Then
            imgMain.Refresh()
        End If
    End Sub

    '画像グラデーション表示
    Private Sub ckbViewGrad_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ckbViewGrad.CheckStateChanged, rdoViewGradY.CheckedChanged, rdoViewGradX.CheckedChanged

        '画像データ再描画
        SetDispImageSetting(DispImageKind.FILTER_SET_SHAPE)

        ' The X/Y radio buttons only matter while gradient view is on, so their enabled state
        ' follows the check box.
        If ckbViewGrad.Checked = True Then
            rdoViewGradX.Enabled = True
            rdoViewGradY.Enabled = True
        Else
            rdoViewGradX.Enabled = False
            rdoViewGradY.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The display setting is updated even during initial load, so the image always matches the
    ''' combo selection.
    ''' </summary>
    Private Sub cmbOutImage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutImage.SelectedIndexChanged

        '画像データ再描画
        SetDispImageSetting(DispImageKind.OUTIMAGE_SET)

        ' The stored outputImage is written only after initialization, so filling the combo on
        ' load does not overwrite the saved value.
        If bInit = False Then Exit Sub '初期描画中は以下の処理は実行しない。
        Dim inputPatternIndex As Double = get_UnitDataN("inputPattern") 'データ表示するためのデータを獲得
        Dim selectedIndex As Integer = cmbOutImage.SelectedIndex 'ユーザーが選択した番号　リストを変更するかどうか
        ' The combo index is not stored as is: clsTypeOutImageManager maps it together with the
        ' current inputPattern, so the same index can give different stored values for different
        ' input patterns.
        Dim outputValue As Double = clsTypeOutImageManager.GetValueFromIndex(selectedIndex, inputPatternIndex) 'ユーザーが選択した値から保管するデータ（0,1～1,2～）へ変換
        set_UnitDataN("outputImage", outputValue) 'データ変換
    End Sub

    ''' <summary>
    ''' ComboBoxEx1 also triggers this handler, but the mode is always taken from cmbBoxLightMode's
    ''' index.
    ''' </summary>
    Private Sub cmbBoxLightMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cmbBoxLightMode.SelectedIndexChanged, ComboBoxEx1.SelectedIndexChanged

        Dim newIndex As Integer = cmbBoxLightMode.SelectedIndex

        ' An index other than 0 or 1 changes no setting, yet DataLoad still runs below.
        Select Case newIndex
            ' Mode 0 stores 0 under the lightMode key suffixed with iCameraNo, releases the
            ' internal-light selection and takes names from GetOutsideLightTypeName.
            Case 0 '内蔵ライト

                '              オフセットライトモード(0:内蔵 1:光量切替)
                set_UnitDataN("lightMode" & iCameraNo, 0)

                InternalLightSelectSetting_Release()

                ' The loop bounds are 0 To 0, so only the first lightTypeName entry is refreshed.
                For index As Integer = 0 To 0
                    lightTypeName(index) = GetOutsideLightTypeName(index)
                Next

                '内蔵ライト設定のOFFセットをOFFセット→24分割に戻す
                rboInputPattern8.Enabled = True

            ' Mode 1 stores 1 for this camera, applies the internal-light selection, takes names
            ' from GetInternalLightTypeName and disables rboInputPattern8.
            Case 1 '内蔵ライト選択時
                set_UnitDataN("lightMode" & iCameraNo, 1)

                InternalLightSelectSetting()

                For index As Integer = 0 To 0
                    lightTypeName(index) = GetInternalLightTypeName(index)
                Next

                '内蔵ライト設定のOFFセットを24→OFFセットに変更
                rboInputPattern8.Enabled = False

        End Select

        ' Controls are reloaded after the switch so they show the values for the newly chosen
        ' light mode.
        DataLoad()

    End Sub

    '現在のホワイトバランスで自動設定を行う
    Private Sub btnWhiteAutoSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhiteAutoSet.Click

        If bInit = False Then Exit Sub '初期描画中は実行しない。

        ' Auto setting is requested only when CheckWhiteBalance reports 0; any other status leaves
        ' the sliders as they are.
        If CInt(get_UnitDataN("CheckWhiteBalance")) = 0 Then

            '自動設定実行
            get_UnitDataN("AutoWhiteBalance")

            'データ送信が完了したら、自動設定されたWhiteBalance設定値を取り込む
            sldRed.Measurement = get_UnitDataN("whiteBalanceR")
            ' The sliders take the R, G and B values the auto setting produced, read back one
            ' channel at a time.
            sldGreen.Measurement = get_UnitDataN("whiteBalanceG")
            sldBlue.Measurement = get_UnitDataN("whiteBalanceB")

        End If
    End Sub

    Private Sub sldWhiteBalance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldRed.ValueChanged, sldGreen.ValueChanged, sldBlue.ValueChanged

        If bInit = False Then Exit Sub '初期化中は実行しない。

        Dim WhiteBalance As String
        ' The three slider values are joined in R,G,B order with commas, so 1.2, 1 and 1.5 become
        ' "1.2,1,1.5" when ci formats with a period decimal point.
        WhiteBalance = sldRed.Measurement.ToString(ci) & "," & sldGreen.Measurement.ToString(ci) & "," & sldBlue.Measurement.ToString(ci)
        set_UnitDataS("whiteBalance", WhiteBalance)

        '画像データ再描画
        imgMain.Refresh()
    End Sub

    '現在の設定可能範囲を表示
    Private Sub setWhiteBalanceLimit()
        ' lc is expected to hold three "/"-separated groups for red, green and blue, each
        ' "current,min,max" with an optional fourth step field; for example "1,0.5,2,0.1" as the
        ' first group gives sldRed a range of 0.5 to 2 and a step of 0.1.
        Dim lc As String = ""
        GetUnitData(unitNo, "_whiteBalance", lc) 'WhiteBalance設定可能範囲
        ' An empty range string leaves all three sliders untouched.
        If lc <> "" Then

            '呼ばれたときに、現在の値を更新するか？
            '本番機の場合、カメラから値取り込むため、更新する。
            '検証機の場合、データに保存している値を更新しないため、更新しない。
            Dim bGetSystemFlag As Boolean = (GetSystemInfo(SystemInfoKind.INSP_STATION_NO) >= 0)


            ' Each group sets its slider's limits, and the current value is taken only when
            ' bGetSystemFlag is True, that is when the station number from GetSystemInfo is zero
            ' or more.
            Dim strarray() As String = lc.Split("/".ToCharArray)
            Dim strval() As String = strarray(0).Split(",".ToCharArray)
            sldRed.MinValue = Double.Parse(strval(1), ci)
            sldRed.MaxValue = Double.Parse(strval(2), ci)
            If bGetSystemFlag Then
                sldRed.Measurement = Double.Parse(strval(0), ci)
            End If
            ' UBound of 3 means four fields; with only three the slider keeps its existing
            ' SmallChange.
            If UBound(strval) = 3 Then
                sldRed.SmallChange = Double.Parse(strval(3), ci)
            End If

            strval = strarray(1).Split(",".ToCharArray)
            sldGreen.MinValue = Double.Parse(strval(1), ci)
            sldGreen.MaxValue = Double.Parse(strval(2), ci)
            If bGetSystemFlag Then
                sldGreen.Measurement = Double.Parse(strval(0), ci)
            End If
            If UBound(strval) = 3 Then
                sldGreen.SmallChange = Double.Parse(strval(3), ci)
            End If

            strval = strarray(2).Split(",".ToCharArray)
            sldBlue.MinValue = Double.Parse(strval(1), ci)
            sldBlue.MaxValue = Double.Parse(strval(2), ci)
            If bGetSystemFlag Then
                sldBlue.Measurement = Double.Parse(strval(0), ci)
            End If
            If UBound(strval) = 3 Then
                sldBlue.SmallChange = Double.Parse(strval(3), ci)
            End If
        End If
    End Sub

    '自動設定結果を表示する
    Private Sub UpdateWhiteBalanceState()
        ' Status codes 0, -1, -2 and -3 each select a text; any other code leaves the label text
        ' unchanged.
        Select Case CInt(get_UnitDataN("CheckWhiteBalance"))
            Case 0
                lblAutoSetting.Text = GetText("AutoSetPossible")
            Case -1
                lblAutoSetting.Text = GetText("AutoSetBright")
            Case -2
                lblAutoSetting.Text = GetText("AutoSetDark")
            Case -3
                lblAutoSetting.Text = GetText("AutoSetError")
        End Select
    End Sub

    '0.1秒ごとに、自動設定結果を表示する
    Private Sub tmrWhiteBalance_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrWhiteBalance.Tick

        ' The Static value keeps the last status shown across ticks; starting at 1, it differs
        ' from every code that sets the label, so the first tick that sees one of them writes it.
        Static forceUpdate As Integer = 1
        ' The Double status is converted to Integer on assignment before comparison.
        Dim isOK As Integer = get_UnitDataN("CheckWhiteBalance")

        ' The label is rewritten only when the status changes, not on every tick.
        If forceUpdate <> isOK Then

            Select Case isOK
                Case 0
                    lblAutoSetting.Text = GetText("AutoSetPossible")
                Case -1
                    lblAutoSetting.Text = GetText("AutoSetBright")
                Case -2
                    lblAutoSetting.Text = GetText("AutoSetDark")
                Case -3
                    lblAutoSetting.Text = GetText("AutoSetError")
            End Select

            forceUpdate = isOK

        End If

    End Sub

    '位置指定
    Private Sub rdoPoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPoint.CheckedChanged, rdoVal.CheckedChanged, rdoSampling.CheckedChanged

        If bInit = False Then Exit Sub

        ' Switching mode discards all listed points and resets samplingPointNum to 0, so points
        ' from one mode never carry into another.
        lstPointSet.Items.Clear()
        set_UnitDataN("samplingPointNum", 0)

        ' Point mode shows the list with edit and delete, hides the value inputs and sampling
        ' buttons, and starts the cursor timer.
        If rdoPoint.Checked = True Then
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


            ' Right after Clear the list is empty, so these checks leave btnMakeCalib, btnEdit and
            ' btnDelete disabled.
            If lstPointSet.Items.Count < 2 Then
                btnMakeCalib.Enabled = False
            Else
                btnMakeCalib.Enabled = True
            End If

            If lstPointSet.Items.Count > 0 Then
                btnEdit.Enabled = True
                btnDelete.Enabled = True
            Else
                btnEdit.Enabled = False
                btnDelete.Enabled = False
            End If

            ' The cursor timer runs at 100 ms only in point mode; the other two modes stop it.
            tmrCalibCursor.Interval = 100
            tmrCalibCursor.Enabled = True

            ' operateSamplingNo is -1 in point and value modes and 0 in sampling mode.
            set_UnitDataN("operateSamplingNo", -1) 'システムで使う用

        ElseIf rdoVal.Checked = True Then
            ' Value mode needs no listed points, so btnMakeCalib is enabled at once and the
            ' point/origin combos and numBai are shown instead of the list.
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

            btnMakeCalib.Enabled = True

            tmrCalibCursor.Enabled = False

            set_UnitDataN("operateSamplingNo", -1) 'システムで使う用
        Else
            ' Sampling mode shows the list, edit, delete and the model, region and sampling
            ' buttons.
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

            'サンプリング実装　START
            btnModel.Visible = True
            btnRegion.Visible = True

            btnSampling.Visible = True


            ' Button enablement for sampling mode is left to CheckSamplingFase instead of being
            ' set from the list count here.
            CheckSamplingFase()


            tmrCalibCursor.Enabled = False

            set_UnitDataN("operateSamplingNo", 0) 'システムで使う用

            'サンプリング実装　END
        End If

        '再描画
        imgMain.Refresh()
    End Sub

    '点削除
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ' If no row is focused, reading FocusedItem.Index throws; the empty Catch skips the rest
        ' of the block, and the button updates after End Try still run.
        Try

            ' These Exit Sub calls leave the whole method, so the updates after End Try are
            ' skipped when the list is empty or initialization is not finished.
            If lstPointSet.Items.Count = 0 Then Exit Sub

            If bInit = False Then Exit Sub

            'ユーザーがキャリブレーション調整箇所として指定したデータ
            Dim focusedIndex As Integer = lstPointSet.FocusedItem.Index 'ユーザーが現在指しているのは何番目のデータ？　（　事前にlstpointsetの一番目の箇所を指定必要）


            ' In sampling mode the unit is first told which sampling to act on, then
            ' DeleteSampling is requested, so the right entry is removed on the unit side.
            If rdoSampling.Checked Then
                set_UnitDataN("operateSamplingNo", focusedIndex)
                'サンプリング実装　START
                get_UnitDataN("DeleteSampling")
                'サンプリング実装　END
            End If


            'ユーザーが選択した番号(x)削除
            lstPointSet.Items.RemoveAt(focusedIndex)

            'ユーザーが選択した番号(x+1番、x+2番･･･)から全てのデータを一つ上にあげる
            For i As Integer = focusedIndex To lstPointSet.Items.Count - 1

                'ユーザーのデータセット(index)の一番右の項目(.text) = (i)
                lstPointSet.Items(i).Text = i

            Next

            ' After removal the loop above renumbers later rows so Text matches position; deleting
            ' row 1 of rows 0,1,2 leaves 0,1. Selection then stays at the same index, or moves to
            ' the new last row when the last one was deleted.
            If lstPointSet.Items.Count > 0 Then

                If focusedIndex >= lstPointSet.Items.Count Then
                    lstPointSet.Items(lstPointSet.Items.Count - 1).Selected = True
                    lstPointSet.Items(lstPointSet.Items.Count - 1).Focused = True
                Else
                    lstPointSet.Items(focusedIndex).Selected = True
                    lstPointSet.Items(focusedIndex).Focused = True
                End If
            End If


        Catch ex As Exception

        End Try

        ' The sampling-mode buttons are recomputed from the sampling state after a deletion.
        If rdoSampling.Checked Then
            CheckSamplingFase()
        End If

        ' Calibration needs at least two points, so btnMakeCalib follows the remaining count.
        If lstPointSet.Items.Count < 2 Then
            btnMakeCalib.Enabled = False
        Else
            btnMakeCalib.Enabled = True
        End If

        ' Edit and delete are disabled only when the list is empty; they are not re-enabled here.
        If lstPointSet.Items.Count = 0 Then
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If


        imgMain.Refresh()

    End Sub

    '点調整ボタンを押した場合に実行されるイベント
    Private Sub btnMakeCalib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakeCalib.Click

        ' Point and sampling modes send the listed points; value mode sends the selected indexes
        ' and factor.
        If bInit = False Then Exit Sub

        Dim i As Integer
        Dim str As String
        Dim tmp As String

        '点直接指定の場合
        If rdoPoint.Checked = True Or rdoSampling.Checked Then
            '選択されている点の個数を取得し、文字列に入れる
            str = CType(lstPointSet.Items.Count, String)

            '選択されている場所へ行き、そのサブアイテム項目の文字列をtmpに集める為に、
            'iで場所を何番目くらいかを取得し、変数tmpに入れる
            For i = 0 To lstPointSet.Items.Count - 1

                'すると、のこの場所にsubitem_text(1)の情報を入れる事ができるので、strに入れる
                tmp = lstPointSet.Items(i).SubItems(1).Text '(xi,yi)
                ' Mid drops the surrounding parentheses, so "(12.5,30)" becomes "12.5,30"; two
                ' rows give "2,x0,y0,X0,Y0,x1,y1,X1,Y1", the count followed by image and actual
                ' coordinates per row.
                str = str & "," & Mid(tmp, 2, tmp.Length - 2)

                '同様にstrsubitem_text(2)の情報を入れる事ができるので、strに入れる
                tmp = lstPointSet.Items(i).SubItems(2).Text '(Xi,Yi)
                str = str & "," & Mid(tmp, 2, tmp.Length - 2)
            Next

            '点直接指定の場合に実行
            'Pro ->FHVカメラへ 現象確認された場合、画面上に「調整失敗」の旨を記載する
            If SetUnitData("calibSpecifyingPoint", str) <> 0 Then
                ' A nonzero result from SetUnitData is treated as failure and shown to the user;
                ' UpdateCalibPara still runs afterwards.
                Dim btn As DialogResult = MessageDialog.Show(GetText("FailedCalib"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If

            '値直接指定の場合
        ElseIf rdoVal.Checked = True Then

            ' The string is point index, origin index and factor, so indexes 1 and 0 with factor
            ' 2.5 give "1,0,2.5".
            str = cmbPoint.SelectedIndex & "," & cmbOriginPoint.SelectedIndex & "," & numBai.Value.ToString(ci)

            '値直接指定の場合に実行
            'Pro ->FHVカメラへ 現象確認された場合、画面上に「調整失敗」の旨を記載する
            If SetUnitData("calibParameterInput", str) <> 0 Then
                Dim btn As DialogResult = MessageDialog.Show(GetText("FailedCalib"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        End If

        'キャリブレーション係数及び視野を取得し、画面に反映する
        UpdateCalibPara()

    End Sub

    '点指定ボタンが押された場合に実行されるイベント
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles imgMain.MouseDown
        '点指定　及び　AD調整可能の場合
        If bInit AndAlso (isEditableParam("calibParameter" & iCameraNo.ToString()) Or isEditableParam("allEditable")) Then
            '点が3点以上の場合、この先の処理を受け付けない
            With lstPointSet
                ' New points come from clicks only while fewer than three are listed, tab index 5
                ' is selected and point mode is on.
                If .Items.Count < 3 Then
                    If tcNormal.SelectedIndex = 5 Then
                        If rdoPoint.Checked Then
                            ' The handler is detached while the modal dialog is open, so another
                            ' click on imgMain cannot open a second dialog; it is attached again
                            ' after the dialog closes.
                            RemoveHandler imgMain.MouseDown, AddressOf imgMain_MouseDown
                            Dim pos As Drawing.Point = imgMain.GetLawPoint(e.X, e.Y)
                            ' selectDlg is set before the refresh so DrawCalibCursor marks the
                            ' clicked point while the dialog is open.
                            selectDlg = New PointSetting(Me, pos.X, pos.Y, 0, 0, 9999.9999, 9999.9999)
                            imgMain.Refresh()
                            If selectDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Dim lvl As New ListViewItem

                                ' The new row's subitems take gpointX, gpointY, gActualX and
                                ' gActualY as they are after the dialog returns OK.
                                lvl.SubItems.Add("(" & gpointX.ToString(ci) & "," & gpointY.ToString(ci) & ")")
                                lvl.SubItems.Add("(" & gActualX.ToString(ci) & "," & gActualY.ToString(ci) & ")")

                                'lstPointSetが0より大きい場合　btnEdit、btnDeleteを活性化する
                                btnEdit.Enabled = True
                                btnDelete.Enabled = True

                                'lstPointSetに選択した点をカウントし、挿入する
                                .Items.Add(lvl)
                                ' Row Text is the zero-based index, matching the numbering kept by
                                ' delete.
                                .Items(.Items.Count - 1).Text = .Items.Count - 1

                                'lstPointSetの個数が2より小さい場合、点決定を無効にする
                                If lstPointSet.Items.Count < 2 Then
                                    btnMakeCalib.Enabled = False
                                Else
                                    btnMakeCalib.Enabled = True
                                End If

                                '選択された行のアイテムを選択、フォーカスする　－－青くなる
                                .Items(.Items.Count - 1).Selected = True
                                .Items(.Items.Count - 1).Focused = True

                            Else
                                ' On cancel the previously focused row, if any, is selected again.
                                If Not IsNothing(.FocusedItem) Then
                                    .Items(.FocusedItem.Index).Selected = True
                                    .Items(.FocusedItem.Index).Focused = True
                                End If
                            End If
                            ' selectDlg is cleared before the repaint so the cursor drawing goes
                            ' back to the listed points.
                            selectDlg.Dispose()
                            selectDlg = Nothing

                            imgMain.Refresh()
                            AddHandler imgMain.MouseDown, AddressOf imgMain_MouseDown
                        End If
                    End If
                End If
            End With
        End If
    End Sub

    '点編集ボタンが押された時に実行されるイベント
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If bInit Then
            With lstPointSet
                '点指定　及び　サンプリングの場合は
                If Not .Items.Count <= 0 AndAlso tcNormal.SelectedIndex = 5 Then
                    If rdoPoint.Checked OrElse rdoSampling.Checked Then
                        Dim selectLine As Integer
                        Try
                            ' With no focused row, reading Index throws; the empty Catch skips the
                            ' edit and Finally still repaints.
                            selectLine = lstPointSet.FocusedItem.Index
                            ' 編集対象欄が選択されている場合
                            Dim tmp As String
                            Dim pointX As Double = 0
                            Dim pointY As Double = 0
                            Dim actualX As Double = 0
                            Dim actualY As Double = 0
                            tmp = lstPointSet.Items(selectLine).SubItems(1).Text.Replace("(", "").Replace(")", "")
                            ' The text is parsed with 1-based InStr: for "12.5,30" InStr gives 5,
                            ' Substring(0,4) is "12.5" and Substring(5,2) is "30"; Val reads each
                            ' part as a number.
                            pointX = Val(tmp.Substring(0, InStr(tmp, ",") - 1))
                            pointY = Val(tmp.Substring(InStr(tmp, ","), tmp.Length - InStr(tmp, ",")))
                            tmp = lstPointSet.Items(selectLine).SubItems(2).Text.Replace("(", "").Replace(")", "")
                            actualX = Val(tmp.Substring(0, InStr(tmp, ",") - 1))
                            actualY = Val(tmp.Substring(InStr(tmp, ","), tmp.Length - InStr(tmp, ",")))

                            If rdoPoint.Checked Then
                                ' The dialog opens with the row's current image and actual
                                ' coordinates as starting values.
                                selectDlg = New PointSetting(Me, pointX, pointY, actualX, actualY, 9999.9999, 9999.9999)
                                imgMain.Refresh()
                                If selectDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    ' Errors while writing the edited values back are ignored,
                                    ' leaving the row as it was.
                                    Try 'Exceptionの原因①への対応
                                        lstPointSet.Items(selectLine).SubItems(1).Text = "(" & gpointX.ToString(ci) & "," & gpointY.ToString(ci) & ")"
                                        lstPointSet.Items(selectLine).SubItems(2).Text = "(" & gActualX.ToString(ci) & "," & gActualY.ToString(ci) & ")"
                                        'lstPointSetの個数が2より小さい場合、点決定を無効にする
                                        If lstPointSet.Items.Count < 2 Then
                                            btnMakeCalib.Enabled = False
                                        Else
                                            btnMakeCalib.Enabled = True
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                                selectDlg.Dispose()
                                selectDlg = Nothing
                            Else
                                'サンプリング実装　START
                                Dim selectSampling As New Sampling
                                ' In sampling mode the Sampling dialog starts from the row's
                                ' actual coordinates.
                                selectSampling.Owner = Me

                                selectSampling.positionX = actualX
                                selectSampling.positionY = actualY

                                imgMain.Refresh()

                                If selectSampling.ShowDialog = Windows.Forms.DialogResult.OK Then

                                    '操作される点の指定
                                    set_UnitDataN("operateSamplingNo", lstPointSet.FocusedItem.Index)

                                    'サンプリングデータ中央点からのズレ値
                                    set_UnitDataN("realPositionX", selectSampling.positionX)
                                    ' The sampling to change is selected before the new positions
                                    ' are written, then both coordinate pairs are read back from
                                    ' the unit into the row.
                                    set_UnitDataN("realPositionY", selectSampling.positionY)

                                    '座標情報の取得
                                    lstPointSet.Items(selectLine).SubItems(1).Text = "(" & get_UnitDataN("samplingPositionX").ToString(ci) & "," & get_UnitDataN("samplingPositionY").ToString(ci) & ")" 'サンプリング座標
                                    lstPointSet.Items(selectLine).SubItems(2).Text = "(" & get_UnitDataN("realPositionX").ToString(ci) & "," & get_UnitDataN("realPositionY").ToString(ci) & ")" 'X方向撮像幅/2 Y方向撮像幅/2 実際の座標値

                                End If

                                ' The dialog is disposed whether or not OK was chosen, and the
                                ' sampling buttons are recomputed.
                                selectSampling.Dispose()
                                CheckSamplingFase()
                                'サンプリング実装　END
                            End If


                            'レコードを選択状態にする
                            .Items(selectLine).Selected = True
                            ' The edited row is selected again so a following edit or delete acts
                            ' on it.
                            .Items(selectLine).Focused = True
                        Catch
                        Finally
                            ' Finally repaints the image even when an exception ended the edit.
                            imgMain.Refresh()
                        End Try
                    End If
                End If
            End With
        End If
    End Sub

    'キャリブレーション実装　START
    'キャリブレーション設定で選択された点を描画
    Private Sub DrawCalibCursor()
        ' Cursors are drawn only in point mode.
        If rdoPoint.Checked = True Then
            Dim i As Integer
            Dim tmp As String
            Dim cord() As String

            ' While the point dialog is open only its point is drawn; otherwise every listed point
            ' is.
            If IsNothing(selectDlg) = False Then

                Dim pointx As Double = selectDlg.stdPoint.PositionX ' 選択された点X座標
                Dim pointy As Double = selectDlg.stdPoint.PositionY ' 選択された点Y座標

                ' Each mark is two 20-unit lines crossing at the point; a point at (100,50) gives
                ' a horizontal line from 90 to 110 at y=50 and a vertical one from 40 to 60 at
                ' x=100.
                imgMain.DrawLine(pointx - 10, pointy, pointx + 10, pointy)
                imgMain.DrawLine(pointx, pointy - 10, pointx, pointy + 10)

            Else

                For i = 0 To lstPointSet.Items.Count - 1
                    tmp = lstPointSet.Items(i).SubItems(1).Text
                    ' Row text is stripped of its parentheses and split at the comma; a row that
                    ' does not give exactly two parts is skipped.
                    cord = Split(Mid(tmp, 2, tmp.Length - 2), ",")
                    If cord.Length = 2 Then
                        Dim pointx As Double = Double.Parse(cord(0), ci) ' 選択された点X座標
                        Dim pointy As Double = Double.Parse(cord(1), ci) ' 選択された点Y座標

                        imgMain.DrawLine(pointx - 10, pointy, pointx + 10, pointy)
                        imgMain.DrawLine(pointx, pointy - 10, pointx, pointy + 10)

                    End If

                Next

            End If

        End If
    End Sub

    'キャリブレーション係数及び視野を表示する
    Private Sub UpdateCalibPara()
        Dim cord() As String

        ' The six calibration coefficients A to F are shown only when exactly six values come
        ' back; any other count leaves the labels as they were.
        cord = Split(get_UnitDataS("calibParameter"), ",")
        If cord.Length = 6 Then
            lblCalibAVal.Text = cord(0)
            lblCalibBVal.Text = cord(1)
            lblCalibCVal.Text = cord(2)
            lblCalibDVal.Text = cord(3)
            lblCalibEVal.Text = cord(4)
            lblCalibFVal.Text = cord(5)
        End If

        cord = Split(get_UnitDataS("calibView"), ",")
        ' calibView must have two values, and only the first is shown.
        If cord.Length = 2 Then
            lblSiya.Text = cord(0)
        End If

    End Sub
    'キャリブレーション実装　END


    'Model、Samplingの実装　START
#Region "Model、Samplingの実装"
    'モデルを設定する
    Private Sub btnModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModel.Click
        '図形エリア設定のタブにfigSetAreaを描画
        TabPage5.Controls.Add(figSetArea)
        ' The figure editor is placed on TabPage5 while the pure-color group, view and one-shot
        ' buttons and the calibration groups are hidden.
        figSetArea.Visible = True

        '純色領域のタブを一時的に非表示
        GroupPanel6.Visible = False

        btnViewChange.Visible = False
        btn1Shot.Visible = False

        grpCalib.Visible = False
        grpPointSet.Visible = False

        'サンプリングはしないため、-1にしておく
        set_UnitDataN("operateSamplingNo", -1)

        '図形タイプ　-1:背景　0:ガメラ　1:図形　2:対象範囲
        figSetArea.DataIdentNum_Figure = 0
        ' The figure type 0 and the delete lock are set before SwitchEditMode, so the editor opens
        ' on that figure type with deletion disabled.
        figSetArea.DeleteDisable = True

        figSetArea.SwitchEditMode()

        imgMain.Refresh()
    End Sub

    'サンプリング画面を開き、設定完了かキャンセル
    Private Sub btnSampling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSampling.Click
        ' The count before sampling becomes operateSamplingNo after ExecuteSampling; with two
        ' existing points the new sampling is addressed as 2, the same index its list row gets.
        Dim beforeSamplingNum As Double = get_UnitDataN("samplingPointNum")
        'ProgressFormの表示
        Dim progress As New Progress
        ' The progress form is shown and refreshed before the sampling request so it is painted
        ' while the sampling runs.
        progress.Text = GetText("ProgressTitle")
        progress.Label1.Text = GetText("ExecuteSampling")
        progress.Owner = Me
        progress.Show()
        progress.Refresh()

        '数値設定の転送
        'Pro->Cam Cam->Pro サンプリング実行
        get_UnitDataN("ExecuteSampling")

        '操作するボックス位置
        set_UnitDataN("operateSamplingNo", beforeSamplingNum)

        'サンプリング中フォームを閉じる
        progress.Dispose()

        '点指定用フォームを生成
        Dim selectSampling As New Sampling

        selectSampling.Owner = Me

        '画像再描画
        imgMain.Refresh()

        ' On OK the new sample is added as a row; on cancel DeleteSampling is requested so the
        ' executed sampling is discarded.
        If selectSampling.ShowDialog = Windows.Forms.DialogResult.OK Then

            'サンプリングデータ中央点からのズレ値
            set_UnitDataN("realPositionX", selectSampling.positionX)
            set_UnitDataN("realPositionY", selectSampling.positionY)

            'サンプリング結果を表示
            'サンプリングの場合
            'サンプリング点、本体座標を新しい点として表示
            Dim lvl As New ListViewItem

            'サンプリング座標
            lvl.SubItems.Add("(" & get_UnitDataN("samplingPositionX").ToString(ci) & "," & get_UnitDataN("samplingPositionY").ToString(ci) & ")")
            'X方向撮像幅/2 Y方向撮像幅/2 実際の座標値
            lvl.SubItems.Add("(" & get_UnitDataN("realPositionX").ToString(ci) & "," & get_UnitDataN("realPositionY").ToString(ci) & ")")

            'サンプリングされた点を表示
            lstPointSet.Items.Add(lvl)
            ' The new row is numbered, selected and focused so edit and delete act on it.
            lstPointSet.Items(lstPointSet.Items.Count - 1).Text = lstPointSet.Items.Count - 1
            lstPointSet.Items(lstPointSet.Items.Count - 1).Selected = True
            lstPointSet.Items(lstPointSet.Items.Count - 1).Focused = True

        Else
            'サンプリング実行時の不具合　正しく描画がなされない⇒バックのメモリ上に書き込まれた画像が残ると予想される
            get_UnitDataN("DeleteSampling")
            ' Focus goes back to the list after a cancelled sampling.
            lstPointSet.Focus()
        End If
        ' The dialog is disposed in both cases before the buttons are recomputed.
        selectSampling.Dispose()

        'サンプリング設定がされているポイント数に従い有効、無効を設定する
        CheckSamplingFase()

        ' The cursor is reset to the default after sampling.
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

        imgMain.Refresh()

    End Sub
#End Region
    'Model、Samplingの実装　END
End Class
