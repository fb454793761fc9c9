' Wires the form's controls to a color extractor, a figure editor and the main image view. Most
' handlers stop until bInit is set. They then push settings read through UnitDataN into those
' controls, or choose which image the view shows, and repaint it. SetSubNo turns the selected tab,
' the binary and edge-fill settings, and the editor's state into the imgMain.subNo value.
' ColorUpdate and the PaintColorPad handler draw a summary of the eight color areas, keyed by an
' index suffix on each setting name.
Imports ProcItemForm
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm


    ''' <summary>
    ''' Copies the six hue, saturation and value limits from UnitDataN into the color extractor in a
    ''' fixed order and repaints. Any exception raised during the copy is caught and ignored, so the
    ''' limits already assigned stay in place.
    ''' </summary>
    Private Sub figSetColor_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not bInit Then Exit Sub

            colextEmbrocationTrack.H_Upp = CInt(UnitDataN("upperH"))
            colextEmbrocationTrack.H_Low = CInt(UnitDataN("lowerH"))
            colextEmbrocationTrack.S_Upp = CInt(UnitDataN("upperS"))
            colextEmbrocationTrack.S_Low = CInt(UnitDataN("lowerS"))
            colextEmbrocationTrack.V_Upp = CInt(UnitDataN("upperV"))
            colextEmbrocationTrack.V_Low = CInt(UnitDataN("lowerV"))
            imgMain.Refresh()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub limTwoValLevel_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles limTwoValLevel.ValueChanged
        If Not bInit Then Exit Sub
        imgMain.Refresh()
    End Sub


    Private Sub chkTwoReverse_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkTwoReverse.CheckStateChanged
        If Not bInit Then Exit Sub
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Writes autoLevel first, then reads the upperBinary and lowerBinary results back into the
    ''' two-value limit box.
    ''' </summary>
    Private Sub btnAutoSetting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAutoSetting.Click
        If Not bInit Then Exit Sub

        UnitDataN("autoLevel") = 0
        limTwoValLevel.DataType = DATATYPE.LIMIT_INT
        ' The limits are assigned while StopChangeEvent is True, and the box is switched to
        ' LIMIT_INT only for that assignment.
        limTwoValLevel.StopChangeEvent = True
        limTwoValLevel.UppValue = CInt(UnitDataN("upperBinary"))
        limTwoValLevel.LowValue = CInt(UnitDataN("lowerBinary"))
        limTwoValLevel.StopChangeEvent = False
        limTwoValLevel.DataType = DATATYPE.OVERVIEW_INT  '一枚の画像を見ない時はOVERVIEW_INTの方が良い
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Compares the figure held in the editor with the stored figure for the editor's current
    ''' DataIdentNum_Figure. If they differ, it puts the stored one back into the editor and reports
    ''' Message2.
    ''' </summary>
    Private Sub CheckModelRegister()
        Dim UnitData() As Integer
        Dim EditData() As Integer
        Dim ErrFlg As Boolean
        ReDim EditData(0)

        '登録されているデータを取り出す。
        figsetEmbrocationTrack.GetFigureData(EditData)

        ReDim UnitData(0)
        Dim size As Integer
        Dim target As Integer
        Dim figureKind As Integer
        GetUnitFigure(figsetEmbrocationTrack.DataIdentNum_Figure, figureKind, UnitData)
        ' ErrFlg stays True only when the sizes agree and every compared element is equal.
        ErrFlg = True


        ' The low 16 bits of element 0 hold the size on both sides, so figures of different sizes
        ' are treated as different without any element comparison.
        target = EditData(0) And &HFFFF
        size = UnitData(0) And &HFFFF
        If target = size Then
            Dim length As Integer
            ' The size is divided by 4 and rounded up to give the number of Integer elements to
            ' compare. For example, size 10 gives Ceiling(2.5) = 3, so elements 0 to 2 are
            ' compared, including element 0 with its upper bits.
            length = CInt(Math.Ceiling(size / 4))   '4で割る     
            For i As Integer = 0 To length - 1
                If EditData(i) <> UnitData(i) Then
                    ErrFlg = False
                    Exit For
                End If
            Next
        Else
            ErrFlg = False
        End If


        If ErrFlg = False Then
            figsetEmbrocationTrack.SetFigureData(UnitData)
            MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)

        End If

        Return


    End Sub

    ''' <summary>
    ''' Mirrors the check box into AutoSetting, and unlike its neighbours it runs before bInit is
    ''' set.
    ''' </summary>
    Private Sub chkImageSelect_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkImageSelect.CheckStateChanged
        If chkImageSelect.Checked Then
            colextEmbrocationTrack.AutoSetting = True
        Else
            colextEmbrocationTrack.AutoSetting = False

        End If

    End Sub
    Private Sub chkAreaInv_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAreaInv.CheckStateChanged
        If Not bInit Then Exit Sub
        imgMain.Refresh()
    End Sub

    Private Sub btnMeassure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeassure.Click
        ' Writes autoMeasure, then shows the six width and length values it reads back. Format f4
        ' gives four decimals, so 1.5 displays as 1.5000.
        UnitDataN("autoMeasure") = 0

        lblMaxWidthValue.Text = UnitDataN("maxWidth").ToString("f4")
        lblMinWidthValue.Text = UnitDataN("minWidth").ToString("f4")
        lblAveWidthValue.Text = UnitDataN("aveWidth").ToString("f4")
        lblLackWidthValue.Text = UnitDataN("lackWidth").ToString("f4")
        lblLenLongValue.Text = UnitDataN("lenLong").ToString("f4")
        lblLenShortValue.Text = UnitDataN("lenShort").ToString("f4")

    End Sub

    ''' <summary>
    ''' All three fill-mode radio buttons rebuild the color-extraction image number through
    ''' SetSubNo(3), which reads edgeFill.
    ''' </summary>
    Private Sub rdoNothing_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoNothing.CheckedChanged
        If Not bInit Then Exit Sub
        SetSubNo(3)
        imgMain.Refresh()

    End Sub
    Private Sub rdoEdgefill_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoEdgefill.CheckedChanged
        If Not bInit Then Exit Sub
        SetSubNo(3)
        imgMain.Refresh()

    End Sub
    Private Sub rdoStopgap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoStopgap.CheckedChanged
        If Not bInit Then Exit Sub
        SetSubNo(3)
        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' The four edit buttons use figure identifiers that the SetSubNo route branch maps to
    ''' overlays: 0 region, 1 line, 2 mask, 3 end line. Region and mask allow up to 10 figures with
    ''' OrNot enabled, and both lines allow a single figure.
    ''' </summary>
    Private Sub btnArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArea.Click
        ''トグルボタンを押すと面積は編集状態へ移行
        figsetEmbrocationTrack.FigureMax = 10
        figsetEmbrocationTrack.DataIdentNum_Figure = 0
        figsetEmbrocationTrack.NotOnlyFigureEnabled = False
        figsetEmbrocationTrack.OrNotEnabled = True

        ' The limits and the identifier are set before SwitchEditMode, so the mode switch runs
        ' with the figure kind just selected.
        figsetEmbrocationTrack.SwitchEditMode()

    End Sub
    Private Sub btnLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLine.Click
        ''トグルボタンを押すと線は編集状態へ移行
        figsetEmbrocationTrack.FigureMax = 1
        figsetEmbrocationTrack.DataIdentNum_Figure = 1
        figsetEmbrocationTrack.NotOnlyFigureEnabled = False
        figsetEmbrocationTrack.OrNotEnabled = False

        figsetEmbrocationTrack.SwitchEditMode()

    End Sub

    Private Sub btnEndLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEndLine.Click
        ''トグルボタンを押すと終了線は編集状態へ移行
        figsetEmbrocationTrack.FigureMax = 1
        figsetEmbrocationTrack.DataIdentNum_Figure = 3

        figsetEmbrocationTrack.NotOnlyFigureEnabled = False
        figsetEmbrocationTrack.OrNotEnabled = False

        figsetEmbrocationTrack.SwitchEditMode()
    End Sub
    Private Sub btnIgnore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIgnore.Click
        ''トグルボタンを押すとマスク領域は編集状態へ移行
        figsetEmbrocationTrack.FigureMax = 10
        figsetEmbrocationTrack.DataIdentNum_Figure = 2
        figsetEmbrocationTrack.NotOnlyFigureEnabled = False
        figsetEmbrocationTrack.OrNotEnabled = True

        figsetEmbrocationTrack.SwitchEditMode()

    End Sub

    Private Sub figsetEmbrocationTrack_ModeChanged(ByVal sender As System.Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetEmbrocationTrack.ModeChanged
        ' In View mode the five edit buttons are hidden; in every other mode they are shown.
        If e.Mode = FZ_CustomControl.FigEditMode.View Then '編集モードになっている場合
            btnLine.Visible = False
            btnEndLine.Visible = False
            btnArea.Visible = False
            btnIgnore.Visible = False
            btnCreateMask.Visible = False
        Else
            btnLine.Visible = True
            btnEndLine.Visible = True
            btnArea.Visible = True
            btnIgnore.Visible = True
            btnCreateMask.Visible = True
        End If

        Select Case tcNormal.SelectedIndex
            Case 2 : '編集モードが変更された時の処理を行えるのは経路画面だけ
                If e.Mode = FZ_CustomControl.FigEditMode.View Then '編集データを更新した場合
                    ' The editor gets imgMain only in View mode and Nothing otherwise. This must
                    ' happen before SetSubNo(2), because SetSubNo reads ImageWindow to choose the
                    ' route or edit overlay.
                    figsetEmbrocationTrack.ImageWindow = imgMain
                    SetSubNo(2)

                Else
                    figsetEmbrocationTrack.ImageWindow = Nothing
                    SetSubNo(2)

                End If
        End Select
        imgMain.Refresh()
    End Sub


    ''' <summary>
    ''' Shows a modeless SavingRouteForm and calls Refresh so its message is painted before reading
    ''' createMask. It closes the dialog once the value has been read.
    ''' </summary>
    Private Sub btnCreateMask_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCreateMask.Click

        Dim dlg As SavingRouteForm
        dlg = New SavingRouteForm()
        Dim flg As Integer


        dlg.Text = GetText("SavingRouteTitle")
        dlg.LabelEx1.Text = GetText("Message4")


        dlg.Owner = Me
        dlg.Show()
        dlg.Refresh()


        flg = UnitDataN("createMask")


        dlg.Hide()
        dlg.Dispose()


        '失敗したときのみ通知を行う。

        If flg <> 0 Then
            MessageDialog.Show(GetText("Message3"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

        UpdateMessage()

        imgMain.Refresh()


    End Sub


    ''' <summary>
    ''' All eight area radio buttons share this handler. The area index comes from colorSetArea, not
    ''' from which button raised the event.
    ''' </summary>
    Private Sub rdArea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdArea0.CheckedChanged, rdArea1.CheckedChanged, rdArea2.CheckedChanged, rdArea3.CheckedChanged, rdArea4.CheckedChanged, rdArea5.CheckedChanged, rdArea6.CheckedChanged, rdArea7.CheckedChanged
        Dim area As Integer
        Dim rd As RadioButtonEx

        area = UnitDataN("colorSetArea")
        rd = sender

        If rd.Checked Then

            ' Rebinds each per-area control to keys carrying the area suffix; for area 3 the hue
            ' upper limit becomes upperH3. The background combo is then loaded from the rebound
            ' key.
            colextEmbrocationTrack.DataIdent_HUpp = "upperH" + area.ToString()
            colextEmbrocationTrack.DataIdent_HLow = "lowerH" + area.ToString()
            colextEmbrocationTrack.DataIdent_SUpp = "upperS" + area.ToString()
            colextEmbrocationTrack.DataIdent_SLow = "lowerS" + area.ToString()
            colextEmbrocationTrack.DataIdent_VUpp = "upperV" + area.ToString()
            colextEmbrocationTrack.DataIdent_VLow = "lowerV" + area.ToString()
            chkOrNot.DataIdent = "ornot" + area.ToString()
            cmbBackground.DataIdent = "backGround" + area.ToString()
            cmbBackground.SelectedIndex = UnitDataN(cmbBackground.DataIdent)
            chkImageSelect.DataIdent = "automatic" + area.ToString()
            btnClear.DataIdent = "colorClear" + area.ToString()

            imgMain.Refresh()
        End If
        ' Runs for both the radio button that was cleared and the one that was set.
        ColorUpdate()


    End Sub
    Private Sub CheckBoxEx1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxEx1.CheckStateChanged, CheckBoxEx2.CheckStateChanged, CheckBoxEx3.CheckStateChanged, CheckBoxEx4.CheckStateChanged, CheckBoxEx5.CheckStateChanged, CheckBoxEx6.CheckStateChanged, CheckBoxEx7.CheckStateChanged, CheckBoxEx8.CheckStateChanged
        ColorUpdate()
        colextEmbrocationTrack.Refresh()
    End Sub
    Private Sub chkColorSelect_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkColorSelect.CheckStateChanged
        ColorSelectSetting()
    End Sub
    ''' <summary>
    ''' When multiSelect is 0, only area 0 stays selected and all area choices are locked. Otherwise
    ''' the check boxes and radio buttons are unlocked without changing their checked state.
    ''' </summary>
    Private Sub ColorSelectSetting()
        If UnitDataN("multiSelect") = 0 Then
            CheckBoxEx1.Checked = True
            CheckBoxEx2.Checked = False
            CheckBoxEx3.Checked = False
            CheckBoxEx4.Checked = False
            CheckBoxEx5.Checked = False
            CheckBoxEx6.Checked = False
            CheckBoxEx7.Checked = False
            CheckBoxEx8.Checked = False

            CheckBoxEx1.Enabled = False
            CheckBoxEx2.Enabled = False
            CheckBoxEx3.Enabled = False
            CheckBoxEx4.Enabled = False
            CheckBoxEx5.Enabled = False
            CheckBoxEx6.Enabled = False
            CheckBoxEx7.Enabled = False
            CheckBoxEx8.Enabled = False

            rdArea0.Enabled = False
            rdArea1.Enabled = False
            rdArea2.Enabled = False
            rdArea3.Enabled = False
            rdArea4.Enabled = False
            rdArea5.Enabled = False
            rdArea6.Enabled = False
            rdArea7.Enabled = False

            rdArea0.Checked = True

        Else
            CheckBoxEx1.Enabled = True
            CheckBoxEx2.Enabled = True
            CheckBoxEx3.Enabled = True
            CheckBoxEx4.Enabled = True
            CheckBoxEx5.Enabled = True
            CheckBoxEx6.Enabled = True
            CheckBoxEx7.Enabled = True
            CheckBoxEx8.Enabled = True

            rdArea0.Enabled = True
            rdArea1.Enabled = True
            rdArea2.Enabled = True
            rdArea3.Enabled = True
            rdArea4.Enabled = True
            rdArea5.Enabled = True
            rdArea6.Enabled = True
            rdArea7.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Searches depth-first, looking through a control's children before comparing the control's
    ''' own name, and returns the first match. It returns Nothing when no descendant of hParent has
    ''' the name.
    ''' </summary>
    Public Shared Function FindControl(ByVal hParent As System.Windows.Forms.Control, _
                                             ByVal stName As String) As System.Windows.Forms.Control
        Dim hCntl As System.Windows.Forms.Control
        For Each hCntl In hParent.Controls
            If hCntl.Controls.Count > 0 Then
                Dim hWork As System.Windows.Forms.Control
                hWork = FindControl(hCntl, stName)
                If Not hWork Is Nothing Then
                    Return hWork
                End If
            End If
            If hCntl.Name = stName Then
                Return hCntl
            End If
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Shows each of the eight areas whose flag is nonzero as a 20-pixel frame in the average color
    ''' of its HSV ranges, read through the indexed keys. A frame width of 0 hides areas with a zero
    ''' flag. Indices whose color panel is not found are skipped.
    ''' </summary>
    Private Sub ColorUpdate()
        Dim color As GroupPanel
        For index As Integer = 0 To 7
            color = FindControl(Me, "color" + index.ToString())
            If color Is Nothing Then
                Continue For
            End If

            If UnitDataN("flag" + index.ToString()) <> 0 Then

                color.FrameWidth = 20
                color.FrameColor = colextEmbrocationTrack.GetAverageColor(UnitDataN("lowerH" + index.ToString()), UnitDataN("upperH" + index.ToString()), UnitDataN("lowerS" + index.ToString()), UnitDataN("upperS" + index.ToString()), UnitDataN("lowerV" + index.ToString()), UnitDataN("upperV" + index.ToString()))
            Else
                color.FrameWidth = 0

            End If

        Next
    End Sub

    Private Sub cmbImageKind_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbImageKind.SelectedIndexChanged
        ImageKindUpdate()
        imgMain.Refresh()

    End Sub
    Private Sub chkOrNot_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOrNot.CheckStateChanged
        colextEmbrocationTrack.Refresh()
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Resets the extractor to the full ranges, hue 0 to 359 and saturation and value 0 to 255,
        ' and clears its plotted points.
        colextEmbrocationTrack.H_Low = 0
        colextEmbrocationTrack.H_Upp = 359
        colextEmbrocationTrack.S_Low = 0
        colextEmbrocationTrack.S_Upp = 255
        colextEmbrocationTrack.V_Low = 0
        colextEmbrocationTrack.V_Upp = 255
        colextEmbrocationTrack.ClearProtPoint()
        ColorUpdate()
    End Sub



    ''' <summary>
    ''' Draws the hue and saturation box of every flagged area on the color pad, red where ornot is
    ''' nonzero and black otherwise. Value limits are not used here.
    ''' </summary>
    Private Sub colextEmbrocationTrack_PaintColorPad(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles colextEmbrocationTrack.PaintColorPad
        Dim orColor As System.Drawing.Color
        For index As Integer = 0 To 7
            If UnitDataN("flag" + index.ToString()) <> 0 Then
                If UnitDataN("ornot" + index.ToString()) <> 0 Then
                    orColor = Color.Red
                Else
                    orColor = Color.Black

                End If
                Dim hLow As Integer = UnitDataN("lowerH" + index.ToString())
                Dim hUpp As Integer = UnitDataN("upperH" + index.ToString())
                Dim sLow As Integer = UnitDataN("lowerS" + index.ToString())
                Dim sUpp As Integer = UnitDataN("upperS" + index.ToString())

                colextEmbrocationTrack.DrawOtherColorArea(hLow, hUpp, sLow, sUpp, orColor, e.Graphics)
            End If
        Next
    End Sub


    Private Sub ImageKindUpdate()
        ' Maps combo index 0 to the common image and indices 1 to 3 to the extracted image. With
        ' no selection (-1), subNo is left unchanged.
        Dim aryImgVersion() As Integer = {SUBNO_COMMON, SUBNO_EXTRACTIMAGE, SUBNO_EXTRACTIMAGE, SUBNO_EXTRACTIMAGE}
        If cmbImageKind.SelectedIndex <> -1 Then
            imgMain.subNo = aryImgVersion(cmbImageKind.SelectedIndex)

        End If

    End Sub

    ''' <summary>
    ''' Returns True whenever modelState is nonzero.
    ''' </summary>
    Private Function GetModelState() As Boolean
        If UnitDataN("modelState") = 0 Then '正常ならば０,異常ならば１
            Return False
        Else
            Return True

        End If
    End Function

    Private Sub UpdateMessage()
        ' The caution message is cleared when GetModelState is True and set to Message1 and shown
        ' when it is False.
        If GetModelState() Then
            figsetEmbrocationTrack.CautionMessage = ""
        Else
            figsetEmbrocationTrack.CautionMessage = GetText("Message1")
            figsetEmbrocationTrack.Caution()

        End If
    End Sub
    Private Sub RadioButtonEx3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEx1.CheckedChanged, RadioButtonEx3.CheckedChanged
        If Not bInit Then Exit Sub
        imgMain.Refresh()
    End Sub


    Private Sub RadioButtonEx4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEx2.CheckedChanged, RadioButtonEx4.CheckedChanged
        If Not bInit Then Exit Sub
        ' The limit box is usable only while RadioButtonEx2 is checked.
        LimitBox1.Enabled = RadioButtonEx2.Checked
        imgMain.Refresh()
    End Sub

    Private Sub LimitBox1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LimitBox1.ValueChanged
        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Any change to the route width raises the Message1 caution once initialization is done.
    ''' </summary>
    Private Sub numRouteWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numRouteWidth.ValueChanged
        If Not bInit Then Exit Sub
        figsetEmbrocationTrack.CautionMessage = GetText("Message1")
        figsetEmbrocationTrack.Caution()

    End Sub

    ''' <summary>
    ''' 選択中の検査種類に応じて判定用の制御メニューの状態を変更する
    ''' </summary>
    Private Sub UpdateJudgeControl(ByVal inspectionKind As Integer)
        Dim areaJudge As Boolean
        Dim lineJudge As Boolean
        ' Inspection kind 0 enables only the four width limits and kind 1 only the two length
        ' limits. Any other value, including -1 for no selection, enables all six.
        Select Case inspectionKind
            Case 0      '面積
                areaJudge = True
                lineJudge = False
            Case 1      '途切れ・緩急
                areaJudge = False
                lineJudge = True
            Case Else
                areaJudge = True
                lineJudge = True

        End Select
        lmtMaxWidth.Enabled = areaJudge
        lmtMinWidth.Enabled = areaJudge
        lmtAveWidth.Enabled = areaJudge
        lmtLackWidth.Enabled = areaJudge
        lmtLenLong.Enabled = lineJudge
        lmtLenShort.Enabled = lineJudge

    End Sub

    '検査の方法を変化させる
    Private Sub cmbInspectionKind_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbInspectionKind.SelectedIndexChanged
        Call UpdateJudgeControl(cmbInspectionKind.SelectedIndex)
    End Sub


    ''' <summary>
    ''' Index 3 builds the color-extraction view, 0 and 1 show the extracted image, and 2 builds the
    ''' route view. Any other index falls back to the common image.
    ''' </summary>
    Private Sub SetSubNo(ByVal index As Integer)
        Dim SUB_KIND As Integer
        ' Starts from the common or, when binaryImage is nonzero, the binary image. It then adds
        ' the edge-fill offset for edgeFill 1 or the stop-gap offset for edgeFill 2; other
        ' edgeFill values add nothing.
        If index = 3 Then               '色抽出時条件に応じてもどす
            SUB_KIND = SUBNO_COMMON   'カラー変換
            If UnitDataN("binaryImage") <> 0 Then
                SUB_KIND = SUBNO_ORIGINAL_BIN
            End If
            '辺縁塗りつぶし・止め塗りつぶし
            If UnitDataN("edgeFill") = 1 Then    '端部塗りつぶし
                SUB_KIND = SUB_KIND + SUBNO_ORIGINAL_EDGEFILL
            ElseIf UnitDataN("edgeFill") = 2 Then      '止め塗りつぶし
                SUB_KIND = SUB_KIND + SUBNO_ORIGINAL_STOPGAP
            End If


            imgMain.subNo = SUB_KIND

            Exit Sub

        End If

        Select Case index
            Case 0, 1              ''抽出画像のプレビュー
                imgMain.subNo = SUBNO_EXTRACTIMAGE

            Case 2
                Dim unit() As Integer
                ReDim unit(0)
                Dim figureKind As Integer
                Dim flag As Integer '有効ならば0
                SUB_KIND = SUBNO_COMMON

                ' Reads the stored figure 0 (the region) only to test the upper 16 bits of its
                ' first element.
                GetUnitFigure(0, figureKind, unit)

                If UnitDataN("binaryImage") <> 0 Then
                    ' A zero upper half selects the binary image. A nonzero one selects the route
                    ' image while no editor window is attached, and the binary image while one is.
                    flag = unit(0) And &HFFFF0000
                    If flag = 0 Then
                        SUB_KIND = SUBNO_ORIGINAL_BIN
                    Else
                        If figsetEmbrocationTrack.ImageWindow Is Nothing Then

                            SUB_KIND = SUBNO_ORIGINAL_ROUTE
                        Else
                            SUB_KIND = SUBNO_ORIGINAL_BIN


                        End If


                    End If
                    If UnitDataN("edgeFill") = 1 Then    '端部塗りつぶし
                        SUB_KIND = SUB_KIND + SUBNO_ORIGINAL_EDGEFILL
                    ElseIf UnitDataN("edgeFill") = 2 Then      '止め塗りつぶし
                        SUB_KIND = SUB_KIND + SUBNO_ORIGINAL_STOPGAP
                    End If

                End If

                ' Without an attached window a literal 3 is added; otherwise the offset for the
                ' figure being edited is added. For example, binaryImage set, a zero flag,
                ' edgeFill 2 and no window give SUBNO_ORIGINAL_BIN + SUBNO_ORIGINAL_STOPGAP + 3.
                If figsetEmbrocationTrack.ImageWindow Is Nothing Then

                    SUB_KIND = SUB_KIND + 1 + 2

                Else
                    Select Case figsetEmbrocationTrack.DataIdentNum_Figure
                        Case 0   '検査領域
                            SUB_KIND = SUB_KIND + SUBNO_ORIGINAL_EDIT_REGION

                        Case 1    '経路線
                            SUB_KIND = SUB_KIND + SUBNO_ORIGINAL_EDIT_STARTLINE

                        Case 2   'マスク領域
                            SUB_KIND = SUB_KIND + SUBNO_ORIGINAL_EDIT_MASK

                        Case 3
                            SUB_KIND = SUB_KIND + SUBNO_ORIGINAL_EDIT_ENDLINE

                    End Select
                End If

                '合成用の画像
                imgMain.subNo = SUB_KIND


            Case Else
                imgMain.subNo = SUBNO_COMMON

        End Select

    End Sub

    Private Sub CheckBoxEx10_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxEx10.CheckStateChanged
        Dim index As Integer
        ' The selected tab index is passed straight in as the SetSubNo index, so tab 2 gets the
        ' route view and tab 3 the color-extraction view.
        index = tcNormal.SelectedIndex

        SetSubNo(index)


    End Sub


End Class
