' Handles this settings form's reference-position controls, the paged grid of index/model boxes
' drawn on imgModel, the switch between input-image and created-image modes, and the size editors
' for the cross, circle, rectangle and diamond model shapes. Selections are written to the unit
' data as one combined number, indexNo * NumModel + modelNo, through set_UnitDataN, and displayed
' values are read back with get_UnitDataN. The shape handlers cap each inner size at its outer
' size and, when equalXY is 1, copy X sizes into the Y controls. Each shape-setting handler shows
' lblModelRegWarnMsg. Position writes are wrapped in StopChangeEvent = True/False on the
' position-setting control.
Imports FZ_CustomControl
Imports ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '2016.11.14 追加（ここから） ----------------------------------------------------------------------------------------------
    Private Sub btnMeasureRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureRef.Click

        '参照データ算出用変数に現在の番号を設定
        set_UnitDataN("measureReference", CDbl((indexNo * NumModel) + modelNo))

        '変更イベント発生停止
        stdsetRefPos.StopChangeEvent = True

        '座標，角度を更新
        stdsetRefPos.PositionX = get_UnitDataN("referencePosX")
        ' These are the values the unit data reports after measureReference has been set above.
        ' StopChangeEvent stays True for the X and Y writes, for the angle and for the result
        ' refresh.
        stdsetRefPos.PositionY = get_UnitDataN("referencePosY")
        ' The angle goes to the scroll bar vscAngle, which stdsetRefPos.StopChangeEvent does not
        ' cover.
        vscAngle.Value = get_UnitDataN("referencePosAngle")

        '参照座標出力1-3更新
        RefreshReferenceResult()

        '変更イベント発生停止解除
        stdsetRefPos.StopChangeEvent = False '新規

        '画面の表示更新
        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' refSettingType picks one of two layouts. 0 shows the direct reference-position group, the
    ''' data-setting check, the measure button and the output-coordinate controls, and hides
    ''' grpRefUnit. Any other value hides all of those and shows only grpRefUnit.
    ''' </summary>
    Public Sub RefreshRefControl()
        If get_UnitDataN("refSettingType") = 0 Then
            grpRefPos.Visible = True
            chkRefDataSetting.Visible = True
            btnMeasureRef.Visible = True '画面の制御用ボタン
            chkOutPutCoordinate.Visible = True
            grpOutPutValue.Visible = True
            grpRefUnit.Visible = False
        Else
            grpRefPos.Visible = False
            chkRefDataSetting.Visible = False
            btnMeasureRef.Visible = False
            chkOutPutCoordinate.Visible = False
            grpOutPutValue.Visible = False
            grpRefUnit.Visible = True
        End If
    End Sub


    'NG対策：2013.04.02 追加
    ''' <summary>
    ''' 基本計測データを自動設定にする
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub resetRefPoints()

        '参照データ算出用変数に現在の番号を設定
        set_UnitDataN("autoReference", CDbl((indexNo * NumModel) + modelNo))

        '変更イベント発生停止
        stdsetPos.StopChangeEvent = True

        '検出枠座標を更新
        stdsetPos.PositionX = get_UnitDataN("detectionPosX")
        ' The detection frame is read back only after autoReference holds the combined number. For
        ' example, if NumModel were 5, index 3 with model 2 would write 17. StopChangeEvent is
        ' released before the reference position is handled separately below.
        stdsetPos.PositionY = get_UnitDataN("detectionPosY")

        '変更イベント発生停止解除
        stdsetPos.StopChangeEvent = False

        '変更イベント発生停止
        stdsetRefPos.StopChangeEvent = True '新規

        '参照座標を更新
        stdsetRefPos.PositionX = get_UnitDataN("referencePosX")
        ' The reference position is reloaded under its own StopChangeEvent window. Unlike
        ' btnMeasureRef_Click, this method does not call RefreshReferenceResult or redraw imgMain.
        stdsetRefPos.PositionY = get_UnitDataN("referencePosY")
        vscAngle.Value = get_UnitDataN("referencePosAngle")

        '変更イベント発生停止解除
        stdsetRefPos.StopChangeEvent = False '新規

    End Sub

    ''' <summary>
    ''' Shows the three before-scroll reference values with four decimals. For example, 12.5 is
    ''' shown as "12.5000" and -3 as "-3.0000". CDbl converts each value before Format applies the
    ''' pattern.
    ''' </summary>
    Public Sub RefreshReferenceResult()
        lblOutPutValueX.Text = Format(CDbl(get_UnitDataN("beforeScrollRefPosX")), "0.0000")
        lblOutPutValueY.Text = Format(CDbl(get_UnitDataN("beforeScrollRefPosY")), "0.0000")
        lblOutPutValueTH.Text = Format(CDbl(get_UnitDataN("beforeScrollRefAngle")), "0.0000")
    End Sub
    '2016.11.14 追加（ここまで） ----------------------------------------------------------------------------------------------

    Private Sub imgModel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgModel.MouseUp

        ' XL1 and YL1 are the top-left corner of one model box. k walks the index rows on the
        ' current page, n walks the five model boxes in a row, and yy is the row's position within
        ' its page.
        Dim XL1 As Integer, YL1 As Integer
        Dim j As Integer, k As Integer
        Dim n As Integer
        Dim yy As Integer

        ' j is the last row number on the page. Pages hold 36 rows (0 to 35), but page 6 holds
        ' only 20 (0 to 19). Any other page number keeps 36.
        j = 35
        If Me.numPageNo.Value = 6 Then
            j = 19
        End If

        ' Rows are laid out in columns of 12. Column = Floor(k / 12), 210 px wide; row = k Mod 12,
        ' 38 px high. The five model boxes sit 35 px apart. Example: k = 14, n = 2 gives XL1 =
        ' 1*210 + 30 + 70 = 310 and YL1 = 2*38 + 15 = 91.
        For k = 0 To j
            For n = 0 To 4
                XL1 = CInt(Math.Floor(k / 12) * 210 + 30 + n * 35)
                YL1 = (k Mod 12) * 38 + 15
                ' Hit test against a square box of side SUBNO_MEASRESULTEDGE. A click in the gaps
                ' between boxes matches nothing and leaves the selection unchanged.
                If e.X >= XL1 And e.X <= XL1 + SUBNO_MEASRESULTEDGE And e.Y >= YL1 And e.Y <= YL1 + SUBNO_MEASRESULTEDGE Then
                    ' The old list items are unfocused and deselected while indexNo and modelNo
                    ' still point at them. After the reassignment below, they could no longer be
                    ' reached.
                    Me.listIndex.Items(indexNo).Focused = False
                    Me.listIndex.Items(indexNo).Selected = False
                    Me.listModel.Items(modelNo).Focused = False
                    Me.listModel.Items(modelNo).Selected = False
                    modelNo = n
                    ' Converts the page-relative row to a global index. Example: k = 14 on page 2
                    ' gives 14 + 36 = 50.
                    indexNo = k + (Me.numPageNo.Value - 1) * 36

                    ' RefreshModelList runs for the new index before the listModel item at modelNo
                    ' is focused and selected.
                    RefreshModelList(indexNo)

                    '2013.11.14 追加（ここから）
                    Me.listModel.Items(modelNo).Focused = True      '選択されたモデル番号にフォーカスを設定する
                    Me.listModel.Items(modelNo).Selected = True     '選択されたモデル番号を選択する
                    Me.listModel.Focus()
                    '2013.11.14 追加（ここまで）


                    Me.listIndex.Items(indexNo).Focused = True
                    Me.listIndex.Items(indexNo).Selected = True

                    '新規ボタン
                    If Me.listModel.Items(modelNo).SubItems(2).Text <> "" Then
                        ' A non-empty third column on the selected model item disables Entry and
                        ' enables Edit and Delete. An empty column gives the reverse.
                        Me.btnEntry.Enabled = False
                        Me.btnEdit.Enabled = True
                        Me.btnDelete.Enabled = True
                    Else
                        Me.btnEntry.Enabled = True
                        Me.btnEdit.Enabled = False
                        Me.btnDelete.Enabled = False
                    End If

                    ' targetInnerNo uses the same combined number as the reference methods. It is
                    ' written before inputType is read just below.
                    set_UnitDataN("targetInnerNo", CDbl((indexNo * NumModel) + modelNo))

                    ' Setting these radio buttons raises their CheckedChanged handlers further
                    ' down, which run setImageSubNo and may call setInputTypeControl.
                    If get_UnitDataN("inputType") = 0 Then
                        Me.rdoInputImage.Checked = True
                        Me.rdoCreateImage.Checked = False
                    Else
                        Me.rdoInputImage.Checked = False
                        Me.rdoCreateImage.Checked = True
                    End If

                    '2014.03.17 インデックスとモデルを合算した値に改造
                    yy = indexNo Mod 36
                    ' indexNoInPage combines the page-relative row with the model. Example:
                    ' indexNo 50 gives yy = 14, stored as 14 * SELECTMODEL_DIVISION + modelNo.
                    set_UnitDataN("indexNoInPage", CDbl((yy * SELECTMODEL_DIVISION) + modelNo))

                    ' Redraws the box grid, then leaves at the first box hit, so at most one box
                    ' is handled per click.
                    imgModel.Refresh()
                    Exit Sub
                End If
            Next n
        Next k

    End Sub

    ''' <summary>
    ''' Moves the selection onto the page now shown in numPageNo, keeping the same row position,
    ''' then repeats the list, button and radio updates that imgModel_MouseUp does.
    ''' </summary>
    Private Sub RefreshDisp()

        ' Clears the old selection before indexNo is recomputed, for the same reason as in
        ' imgModel_MouseUp.
        Me.listIndex.Items(indexNo).Focused = False
        Me.listIndex.Items(indexNo).Selected = False
        Me.listModel.Items(modelNo).Focused = False
        Me.listModel.Items(modelNo).Selected = False
        ' Keeps the row offset within the page and adds the page base. Example: indexNo 14 with
        ' page 6 shown gives 14 + 5*36 = 194.
        indexNo = indexNo Mod 36 + (Me.numPageNo.Value - 1) * 36

        ' Past the last index, the selection is pinned to the last index and model 4. Example:
        ' with NumIndex = 200, row 30 on page 6 gives 210, which becomes 199 with model 4.
        If indexNo > NumIndex - 1 Then
            indexNo = NumIndex - 1
            modelNo = 4
        End If

        ' Same indexNoInPage encoding as in imgModel_MouseUp, computed after any clamping.
        Dim i As Integer = indexNo Mod 36
        set_UnitDataN("indexNoInPage", CDbl((i * SELECTMODEL_DIVISION) + modelNo))
        ' As in the click handler, the model list is refreshed before its item at modelNo is
        ' selected.
        RefreshModelList(indexNo)

        '2014.04.05 追加（ここから）
        Me.listModel.Items(modelNo).Focused = True      '選択されたモデル番号にフォーカスを設定する
        Me.listModel.Items(modelNo).Selected = True     '選択されたモデル番号を選択する
        Me.listModel.Focus()
        '2014.04.05 追加（ここまで）

        Me.listIndex.Items(indexNo).Focused = True
        Me.listIndex.Items(indexNo).Selected = True

        '新規ボタン
        If Me.listModel.Items(modelNo).SubItems(2).Text <> "" Then
            ' Same Entry/Edit/Delete rule as in imgModel_MouseUp: a registered third column allows
            ' edit and delete only.
            Me.btnEntry.Enabled = False
            Me.btnEdit.Enabled = True
            Me.btnDelete.Enabled = True

        Else
            Me.btnEntry.Enabled = True
            Me.btnEdit.Enabled = False
            Me.btnDelete.Enabled = False
        End If

        ' Setting the radio buttons raises their CheckedChanged handlers, as in imgModel_MouseUp.
        If get_UnitDataN("inputType") = 0 Then
            Me.rdoInputImage.Checked = True
            Me.rdoCreateImage.Checked = False
        Else
            Me.rdoInputImage.Checked = False
            Me.rdoCreateImage.Checked = True
        End If

        ' The grid redraw is skipped while indexNoPageChangeFlg is True.
        If indexNoPageChangeFlg = False Then
            Me.imgModel.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' inputType 0 shows the figure-setting controls and hides the model detail, color and creation
    ''' groups. Any other value hides the figure group and shows the creation group. In both cases,
    ''' the display checkboxes are restacked and grpShowSetting is resized to fit.
    ''' </summary>
    Private Sub setInputTypeControl()
        If get_UnitDataN("inputType") = 0 Then
            Me.grpFigsetModel.Visible = True
            Me.figsetModel.Visible = True
            Me.grpModelDetail.Visible = False
            Me.grpColorSet.Visible = False
            Me.grpModelCreate.Visible = False

            '2008/11/19 作成画像のチェックボックス位置と構造も変えているため
            '入力画像モードの場合の位置設定位置の対応を追加
            Me.chkShowInputImage.Visible = False
            ' Input-image mode hides chkShowInputImage and moves chkImageKind into its place, with
            ' chkImageKind2 22 px below. Example: if chkShowInputImage is at Y 20, the kinds sit
            ' at 20 and 42 and the group height becomes 72.
            Me.chkImageKind.Location = Me.chkShowInputImage.Location
            Me.chkImageKind2.Location = New System.Drawing.Point(Me.chkShowInputImage.Location.X, Me.chkShowInputImage.Location.Y + 22)
            Me.grpShowSetting.Height = Me.chkImageKind2.Location.Y + 30

        Else
            Me.grpFigsetModel.Visible = False
            Me.grpModelCreate.Visible = True

            '2008/11/19 作成画像のチェックボックス位置、構造も作成画像の状態によって
            '表示位置を変えているため入力画像になっていた場合の対応を追加
            Me.chkShowInputImage.Visible = True
            ' Created-image mode keeps chkShowInputImage and stacks both kind checkboxes below it,
            ' 22 px apart. Example: with Y 20, they sit at 42 and 64 and the group height becomes
            ' 94.
            Me.chkImageKind.Location = New System.Drawing.Point(Me.chkShowInputImage.Location.X, Me.chkShowInputImage.Location.Y + 22)
            Me.chkImageKind2.Location = New System.Drawing.Point(Me.chkImageKind.Location.X, Me.chkImageKind.Location.Y + 22)
            Me.grpShowSetting.Height = Me.chkImageKind2.Location.Y + 30

        End If

        ' The return button is shown in both modes.
        Me.btnReturn.Visible = True

    End Sub

    Private Sub rdoInputImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoInputImage.CheckedChanged
        '2014.04.05 CAM画像データの対応とエリア2-4の画像設定対応┣10┫
        If get_UnitDataN("inputType") = 0 Then '入力画像の場合、画像の番号を変数に登録する "Figure2-4のModelデータ用の画像Noを設定する"
            ' In input-image mode, the figure control gets the combined index/model number, plus 1
            ' on any page after the first. Example: with NumModel 5, index 40 and model 1 on page
            ' 2 give 201 + 1 = 202.
            If numPageNo.Value > 1 Then                                                             'もしインデックスが36を超えていた場合
                figsetModel.DataIdentNum_Figure = (indexNo * NumModel) + modelNo + 1                'インデックス * モデル数 + モデルナンバー 数値を入れ込む
            Else
                figsetModel.DataIdentNum_Figure = (indexNo * NumModel) + modelNo                    'インデックス * モデル数 + モデルナンバー 数値を入れ込む
            End If
        End If
        '2014.04.05 追加（ここまで）

        If Me.grppnlIndex.Enabled = False Then
            Call setInputTypeControl()
        End If
        '2014.04.05 追加（ここから）┣9┫
        setImageSubNo()
        '2014.04.05 追加（ここまで）
    End Sub

    Private Sub rdoCreateImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCreateImage.CheckedChanged
        ' Same rule as rdoInputImage_CheckedChanged. CheckedChanged fires on both checking and
        ' unchecking, so one switch between the pair runs both handlers.
        If Me.grppnlIndex.Enabled = False Then
            Call setInputTypeControl()
        End If
        '2014.04.05 追加（ここから）┣9┫
        setImageSubNo()
        '2014.04.05 追加（ここまで）
    End Sub

    ''' <summary>
    ''' The side and length labels are single instances shared by the shape groups. Controls.Add
    ''' moves them into grpCross, so they follow whichever shape was selected last.
    ''' </summary>
    Private Sub rdoCross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCross.CheckedChanged

        grpCross.Controls.Add(lblOutSide)
        grpCross.Controls.Add(lblOutLen)
        grpCross.Controls.Add(lblOutLenX)
        grpCross.Controls.Add(lblOutLenY)
        grpCross.Controls.Add(lblMidSide)
        grpCross.Controls.Add(lblMidLen)
        grpCross.Controls.Add(lblMidLenX)
        grpCross.Controls.Add(lblMidLenY)

        ' In the cross layout, the Y-length labels sit at x 180 beside the X labels. The rectangle
        ' and diamond layouts move them to x 50 on a lower line.
        lblOutLenY.Location = New Point(180, 31)
        lblMidLenY.Location = New Point(180, 102)

        grpCross.Visible = True
        grpCircle.Visible = False
        grpRectangle.Visible = False
        grpDiamond.Visible = False

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub rdoCircle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCircle.CheckedChanged

        ' The circle group takes only the two side labels. The length labels stay in whatever
        ' group last held them, which is hidden below.
        grpCircle.Controls.Add(lblOutSide)
        grpCircle.Controls.Add(lblMidSide)

        grpCross.Visible = False
        grpCircle.Visible = True
        grpRectangle.Visible = False
        grpDiamond.Visible = False

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub rdoRectangle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRectangle.CheckedChanged

        ' Same label set as the cross, but with the Y labels placed under the X labels.
        grpRectangle.Controls.Add(lblOutSide)
        grpRectangle.Controls.Add(lblOutLen)
        grpRectangle.Controls.Add(lblOutLenX)
        grpRectangle.Controls.Add(lblOutLenY)
        grpRectangle.Controls.Add(lblMidSide)
        grpRectangle.Controls.Add(lblMidLen)
        grpRectangle.Controls.Add(lblMidLenX)
        grpRectangle.Controls.Add(lblMidLenY)

        lblOutLenY.Location = New Point(50, 57)
        lblMidLenY.Location = New Point(50, 128)

        grpCross.Visible = False
        grpCircle.Visible = False
        grpRectangle.Visible = True
        grpDiamond.Visible = False

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub rdoDiamond_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDiamond.CheckedChanged

        ' Uses the same label placement as the rectangle.
        grpDiamond.Controls.Add(lblOutSide)
        grpDiamond.Controls.Add(lblOutLen)
        grpDiamond.Controls.Add(lblOutLenX)
        grpDiamond.Controls.Add(lblOutLenY)
        grpDiamond.Controls.Add(lblMidSide)
        grpDiamond.Controls.Add(lblMidLen)
        grpDiamond.Controls.Add(lblMidLenX)
        grpDiamond.Controls.Add(lblMidLenY)

        lblOutLenY.Location = New Point(50, 57)
        lblMidLenY.Location = New Point(50, 128)

        grpCross.Visible = False
        grpCircle.Visible = False
        grpRectangle.Visible = False
        grpDiamond.Visible = True

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub chkMidEmpty_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMidEmpty.CheckStateChanged

        ' While the X/Y-equal box is checked, the Y inner-size fields stay disabled because their
        ' values are copied from X. Only the X fields and the circle radius follow chkMidEmpty.
        If chkCrossEqualXY.Checked = True Then                          '[X、Y軸同じ大きさ]がチェックされていた場合
            valCrossMidLenX.Enabled = chkMidEmpty.Checked       '[十字中心のサイズ  長さ(X)]を使用可とする
            valCrossMidLenY.Enabled = False                     '[十字中心のサイズ  長さ(Y)]を使用不可とする
            valCrossMidWidX.Enabled = chkMidEmpty.Checked       '[十字中心のサイズ  太さ(X)]を使用可とする
            valCrossMidWidY.Enabled = False                     '[十字中心のサイズ  太さ(Y)]を使用不可とする
            valRectangleMidLenX.Enabled = chkMidEmpty.Checked   '[長方形中心のサイズ  幅(X)]を使用可とする
            valRectangleMidLenY.Enabled = False                 '[長方形中心のサイズ  幅(Y)]を使用不可とする
            valDiamondMidLenX.Enabled = chkMidEmpty.Checked     '[ひし形中心のサイズ  幅(X)]を使用可とする
            valDiamondMidLenY.Enabled = False                   '[ひし形中心のサイズ  幅(Y)]を使用不可とする
            valCircleMidRadius.Enabled = chkMidEmpty.Checked    '[丸中心のサイズ  半径]を使用可とする
        Else                                                                '[X、Y軸同じ大きさ]がチェック外されていた場合
            valCrossMidLenX.Enabled = chkMidEmpty.Checked       '[十字中心のサイズ  長さ(X)]を使用可とする
            valCrossMidLenY.Enabled = chkMidEmpty.Checked       '[十字中心のサイズ  長さ(Y)]を使用可とする
            valCrossMidWidX.Enabled = chkMidEmpty.Checked       '[十字中心のサイズ  太さ(X)]を使用可とする
            valCrossMidWidY.Enabled = chkMidEmpty.Checked       '[十字中心のサイズ  太さ(Y)]を使用可とする
            valRectangleMidLenX.Enabled = chkMidEmpty.Checked   '[長方形中心のサイズ  幅(X)]を使用可とする
            valRectangleMidLenY.Enabled = chkMidEmpty.Checked   '[長方形中心のサイズ  幅(Y)]を使用可とする
            valDiamondMidLenX.Enabled = chkMidEmpty.Checked     '[ひし形中心のサイズ  幅(X)]を使用可とする
            valDiamondMidLenY.Enabled = chkMidEmpty.Checked     '[ひし形中心のサイズ  幅(Y)]を使用可とする
            valCircleMidRadius.Enabled = chkMidEmpty.Checked    '[丸中心のサイズ  半径]を使用可とする
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    ''' <summary>
    ''' Offset and smoothing changes only show the warning label.
    ''' </summary>
    Private Sub valOffset_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valOffset.ValueChanged

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valSmoothCount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valSmoothCount.ValueChanged

        lblModelRegWarnMsg.Visible = True

    End Sub

    ''' <summary>
    ''' One handler serves all three X/Y-equal checkboxes. All three are first set from the stored
    ''' equalXY value, so they stay in agreement whichever was clicked.
    ''' </summary>
    Private Sub chkEqualXY_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCrossEqualXY.CheckStateChanged, chkRectangleEqualXY.CheckStateChanged, chkDiamondEqualXY.CheckStateChanged

        '[X、Y軸同じ大きさ]チェックボックスのON/OFF設定
        chkCrossEqualXY.Checked = CBool(get_UnitDataN("equalXY"))
        chkRectangleEqualXY.Checked = CBool(get_UnitDataN("equalXY"))
        chkDiamondEqualXY.Checked = CBool(get_UnitDataN("equalXY"))

        ' With equalXY 1, every Y size is overwritten with its stored X value and then locked.
        ' Setting a value before disabling its control means the Y controls show the copied
        ' figure.
        If get_UnitDataN("equalXY") = 1 Then        '[X、Y軸同じ大きさ]がチェックされていた場合
            valCrossOutLenY.Value = get_UnitDataN("crossOutLenX")         '十字外側幅[長さ(Y)]設定
            valCrossOutWidY.Value = get_UnitDataN("crossOutWidX")         '十字外側幅[太さ(Y)]設定
            valCrossMidLenY.Value = get_UnitDataN("crossMidLenX")         '十字中心のサイズ[長さ(Y)]設定
            valCrossMidWidY.Value = get_UnitDataN("crossMidWidX")         '十字中心のサイズ[太さ(Y)]設定

            valRectangleOutLenY.Value = get_UnitDataN("rectangleOutLenX")     '長方形外側サイズ[幅(Y)]設定
            valRectangleMidLenY.Value = get_UnitDataN("rectangleMidLenX")     '長方形中心のサイズ[幅(Y)]設定

            valDiamondOutLenY.Value = get_UnitDataN("diamondOutLenX")         'ひし形外側サイズ[幅(Y)]設定
            valDiamondMidLenY.Value = get_UnitDataN("diamondMidLenX")         'ひし形中心のサイズ[幅(Y)]設定

            valCrossOutLenY.Enabled = False         '十字外側幅[長さ(Y)]を使用不可とする
            valCrossOutWidY.Enabled = False         '十字外側幅[太さ(Y)]を使用不可とする
            valCrossMidLenY.Enabled = False         '十字中心のサイズ[長さ(Y)]を使用不可とする
            valCrossMidWidY.Enabled = False         '十字中心のサイズ[太さ(Y)]を使用不可とする

            valRectangleOutLenY.Enabled = False     '長方形外側サイズ[幅(Y)]を使用不可とする
            valRectangleMidLenY.Enabled = False     '長方形中心のサイズ[幅(Y)]を使用不可とする

            valDiamondOutLenY.Enabled = False       'ひし形外側サイズ[幅(Y)]を使用不可とする
            valDiamondMidLenY.Enabled = False       'ひし形中心のサイズ[幅(Y)]を使用不可とする

        Else                                        '[X、Y軸同じ大きさ]がチェック外されていた場合
            ' The outer Y sizes are unlocked unconditionally. The inner Y sizes also depend on
            ' chkMidEmpty, matching chkMidEmpty_CheckStateChanged.
            valCrossOutLenY.Enabled = True          '十字外側幅[長さ(Y)]を使用可とする
            valCrossOutWidY.Enabled = True          '十字外側幅[太さ(Y)]を使用可とする
            valRectangleOutLenY.Enabled = True      '長方形外側サイズ[幅(Y)]を使用可とする
            valDiamondOutLenY.Enabled = True        'ひし形外側サイズ[幅(Y)]を使用可とする

            valCrossMidLenY.Enabled = chkMidEmpty.Checked           '十字中心のサイズ[長さ(Y)]を使用可とする
            valCrossMidWidY.Enabled = chkMidEmpty.Checked           '十字中心のサイズ[太さ(Y)]を使用可とする
            valRectangleMidLenY.Enabled = chkMidEmpty.Checked       '長方形中心のサイズ[幅(Y)]を使用可とする
            valDiamondMidLenY.Enabled = chkMidEmpty.Checked         'ひし形中心のサイズ[幅(Y)]を使用可とする
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valCrossOutLenX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valCrossOutLenX.ValueChanged

        ' The inner X length may not exceed the outer X length. Its maximum is moved first, and a
        ' larger inner value is pulled down. Example: outer 30 with inner 40 sets inner to 30;
        ' inner 20 is left as is.
        valCrossMidLenX.MaxValue = get_UnitDataN("crossOutLenX")                '十字中心のサイズ[長さ(X)] 上限値補正
        If valCrossOutLenX.Value < get_UnitDataN("crossMidLenX") Then  ' 十字中心のサイズ[長さ(X)]が十字外側幅[長さ(X)]より大きかったら
            valCrossMidLenX.Value = get_UnitDataN("crossOutLenX")           '十字外側幅[長さ(X)]に合わせる
        End If

        ' Under equalXY, the outer Y length follows the new outer X.
        If get_UnitDataN("equalXY") = 1 Then        '[X、Y軸同じ大きさ]がチェックされていた場合
            valCrossOutLenY.Value = get_UnitDataN("crossOutLenX")         '十字外側幅[長さ(Y)]設定
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valCrossOutLenY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valCrossOutLenY.ValueChanged

        ' Same cap-and-clamp rule for the Y length. There is no mirroring here, because Y is the
        ' copy target.
        valCrossMidLenY.MaxValue = get_UnitDataN("crossOutLenY")                '十字中心のサイズ[長さ(Y)] 上限値補正
        If valCrossOutLenY.Value < get_UnitDataN("crossMidLenY") Then  ' 十字中心のサイズ[長さ(Y)]が十字外側幅[長さ(Y)]より大きかったら
            valCrossMidLenY.Value = get_UnitDataN("crossOutLenY")           '十字外側幅[長さ(Y)]に合わせる
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valCrossOutWidX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valCrossOutWidX.ValueChanged

        valCrossMidWidX.MaxValue = get_UnitDataN("crossOutWidX")                '十字中心のサイズ[太さ(X)] 上限値補正
        ' On every X-width change, the stored outer Y width is written back into its control
        ' before the clamp. Under equalXY, the mirror below then replaces it with the X width.
        valCrossOutWidY.Value = get_UnitDataN("crossOutWidY")                                           '十字外側幅[太さ(Y)]を再設定
        If valCrossOutWidX.Value < get_UnitDataN("crossMidWidX") Then  ' 十字中心のサイズ[太さ(X)]が十字外側幅[太さ(X)]より大きかったら
            valCrossMidWidX.Value = get_UnitDataN("crossOutWidX")           '十字外側幅[太さ(X)]に合わせる
        End If

        If get_UnitDataN("equalXY") = 1 Then        '[X、Y軸同じ大きさ]がチェックされていた場合
            valCrossOutWidY.Value = get_UnitDataN("crossOutWidX")         '十字外側幅[太さ(Y)]設定
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valCrossOutWidY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valCrossOutWidY.ValueChanged

        ' Caps and clamps the inner Y width against the outer Y width, like the X-length case.
        valCrossMidWidY.MaxValue = get_UnitDataN("crossOutWidY")                '十字中心のサイズ[太さ(Y)] 上限値補正
        If valCrossOutWidY.Value < get_UnitDataN("crossMidWidY") Then  ' 十字中心のサイズ[太さ(Y)]が十字外側幅[太さ(Y)]より大きかったら
            valCrossMidWidY.Value = get_UnitDataN("crossOutWidY")           '十字外側幅[太さ(Y)]に合わせる
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valCrossMidLenX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valCrossMidLenX.ValueChanged

        ' Under equalXY, the inner Y length copies the inner X length.
        If get_UnitDataN("equalXY") = 1 Then        '[X、Y軸同じ大きさ]がチェックされていた場合
            valCrossMidLenY.Value = get_UnitDataN("crossMidLenX")         '十字中心のサイズ[長さ(Y)]設定
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valCrossMidWidX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valCrossMidWidX.ValueChanged

        ' Under equalXY, the inner Y width copies the inner X width.
        If get_UnitDataN("equalXY") = 1 Then                '[X、Y軸同じ大きさ]がチェックされていた場合
            valCrossMidWidY.Value = get_UnitDataN("crossMidWidX")         '十字中心のサイズ[太さ(Y)]設定
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    ''' <summary>
    ''' The Y-side inner sizes and the circle inner radius have no dependants and only show the
    ''' warning label.
    ''' </summary>
    Private Sub valCrossMidLenY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valCrossMidLenY.ValueChanged

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valCrossMidWidY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valCrossMidWidY.ValueChanged

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valCircleMidRadius_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valCircleMidRadius.ValueChanged

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valRectangleMidLenY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valRectangleMidLenY.ValueChanged

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valDiamondMidLenY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valDiamondMidLenY.ValueChanged

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valCircleOutRadius_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valCircleOutRadius.ValueChanged

        ' The inner radius is capped at the outer radius. Example: outer 10 with inner 12 sets
        ' inner to 10.
        valCircleMidRadius.MaxValue = get_UnitDataN("circleOutRadius")                          '丸中心のサイズ[半径] 上限値補正
        If valCircleOutRadius.Value < get_UnitDataN("circleMidRadius") Then    ' 丸中心のサイズ[半径]が丸外側サイズ[半径]より大きかったら
            valCircleMidRadius.Value = get_UnitDataN("circleOutRadius")                         '丸外側サイズ[半径]に合わせる
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valRectangleOutLenX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valRectangleOutLenX.ValueChanged

        ' Rectangle outer X caps inner X, using the same rule as the cross length. The outer Y
        ' copies it under equalXY.
        valRectangleMidLenX.MaxValue = get_UnitDataN("rectangleOutLenX")                        '長方形中心のサイズ[長さ(X)] 上限値補正
        If valRectangleOutLenX.Value < get_UnitDataN("rectangleMidLenX") Then  ' 長方形中心のサイズ[長さ(X)]が長方形外側サイズ[長さ(X)]より大きかったら
            valRectangleMidLenX.Value = get_UnitDataN("rectangleOutLenX")                       '長方形外側サイズ[長さ(X)]に合わせる
        End If
        If get_UnitDataN("equalXY") = 1 Then                                    '[X、Y軸同じ大きさ]がチェックされていた場合
            valRectangleOutLenY.Value = get_UnitDataN("rectangleOutLenX")                       '長方形外側サイズ[長さ(Y)]設定
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valRectangleOutLenY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valRectangleOutLenY.ValueChanged

        ' Rectangle outer Y caps and clamps inner Y.
        valRectangleMidLenY.MaxValue = get_UnitDataN("rectangleOutLenY")                        '長方形中心のサイズ[長さ(Y)] 上限値補正
        If valRectangleOutLenY.Value < get_UnitDataN("rectangleMidLenY") Then  ' 長方形中心のサイズ[長さ(Y)]が長方形外側サイズ[長さ(Y)]より大きかったら
            valRectangleMidLenY.Value = get_UnitDataN("rectangleOutLenY")                       '長方形外側サイズ[長さ(Y)]に合わせる
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valRectangleMidLenX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valRectangleMidLenX.ValueChanged

        ' Under equalXY, the rectangle inner Y copies inner X.
        If get_UnitDataN("equalXY") = 1 Then                                ' [X、Y軸同じ大きさ]がチェックされていた場合
            valRectangleMidLenY.Value = get_UnitDataN("rectangleMidLenX")                  '長方形中心のサイズ[長さ(Y)]設定
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valDiamondOutLenX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valDiamondOutLenX.ValueChanged

        ' Diamond outer X caps inner X, and the outer Y copies it under equalXY, as with the
        ' rectangle.
        valDiamondMidLenX.MaxValue = get_UnitDataN("diamondOutLenX")                            'ひし形中心のサイズ[幅(X)] 上限値補正
        If valDiamondOutLenX.Value < get_UnitDataN("diamondMidLenX") Then  ' ひし形中心のサイズ[幅(X)]がひし形外側サイズ[幅(X)]より大きかったら
            valDiamondMidLenX.Value = get_UnitDataN("diamondOutLenX")                           'ひし形外側サイズ[幅(X)]に合わせる
        End If
        If get_UnitDataN("equalXY") = 1 Then                                    ' [X、Y軸同じ大きさ]がチェックされていた場合
            valDiamondOutLenY.Value = get_UnitDataN("diamondOutLenX")                           'ひし形外側サイズ[幅(Y)]設定
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valDiamondOutLenY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valDiamondOutLenY.ValueChanged

        ' Diamond outer Y caps and clamps inner Y.
        valDiamondMidLenY.MaxValue = get_UnitDataN("diamondOutLenY")                            'ひし形中心のサイズ[幅(Y)] 上限値補正
        If valDiamondOutLenY.Value < get_UnitDataN("diamondMidLenY") Then  '  ひし形中心のサイズ[幅(Y)]がひし形外側サイズ[幅(Y)]より大きかったら
            valDiamondMidLenY.Value = get_UnitDataN("diamondOutLenY")                           'ひし形外側サイズ[幅(Y)]に合わせる
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub valDiamondMidLenX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valDiamondMidLenX.ValueChanged

        ' Under equalXY, the diamond inner Y copies inner X.
        If get_UnitDataN("equalXY") = 1 Then                                    ' [X、Y軸同じ大きさ]がチェックされていた場合
            valDiamondMidLenY.Value = get_UnitDataN("diamondMidLenX")                           'ひし形中心のサイズ[幅(Y)]設定
        End If

        lblModelRegWarnMsg.Visible = True

    End Sub

    Private Sub chkRotate_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRotate.CheckStateChanged
        ' The turn-range limit can be edited only while rotation is checked.
        limTurnRange.Enabled = chkRotate.Checked
    End Sub

End Class
