' Handles the mask-editing part of the form: picking a dynamic or static mask unit and image
' number, inverting, dilating or eroding the mask, undoing or clearing seed figures, and painting
' a static mask freehand with the mouse. Each handler writes settings into UnitDataN or reads a
' named key from it, then calls imgMain.Refresh so the image is redrawn. Values read from keys
' such as ClearMask, GetImageFormate and CheckModelData go to ShowErrorMessage, which shows an
' error label or falls through to the memory-error label. Which layers imgMain draws is chosen by
' setting imgMain.subNo from GetMaskSubNo or GetSubNo, and the editing panel shown is chosen by
' passing a mode number to ChangeMaskEditMode.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "メンバ定義"
    '2008.01.08　オープン時はモノクロフラグがないです。抽出or2値を使います。

    'ShowImages

#End Region

#Region "共通イベントプロシージャ"


#Region "マスク設定付近"

    ''' <summary>
    ''' Removes one seed figure, then either clears the mask or rebuilds the static mask from the
    ''' figures that remain, so the drawn mask follows the figure list.
    ''' </summary>
    Private Sub btnMaskUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMaskUndo.Click
        ''マスクシード図形を削除
        ReduceMaskSeedFigure(False)

        ''マスクシード図形がなくなっていたらクリア
        Dim cnt As Integer = figSetMask.FigCount
        ' With no figures left the mask is cleared and the memory-error label is hidden; reading
        ' MakeStaticMask is only done while at least one figure remains.
        If cnt = 0 Then
            Dim ret As Double
            ret = UnitDataN("ClearMask")
            lblMemoryError.Visible = False
        Else
            Dim ret As Double
            ret = UnitDataN("MakeStaticMask")
        End If

        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Mode 5 opens the figure drawing panel; flag = 1 is set before the mode switch.
    ''' </summary>
    Private Sub btnMaskEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaskEdit.Click
        ''描画設定へ
        flag = 1
        ChangeMaskEditMode(5)

    End Sub

    '反転処理の変更
    Private Sub chkMaskReverse_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMaskReverse.CheckStateChanged

        'マスク画像を描画するので再度実行する
        Dim ret As Double
        ' The InvertMask key is read first and only then overwritten with 1 or 0 from the check
        ' box.
        ret = UnitDataN("InvertMask")

        '反転フラグを立てる
        If chkMaskReverse.Checked Then
            UnitDataN("InvertMask") = 1
        Else
            UnitDataN("InvertMask") = 0
        End If

        imgMain.Refresh()

    End Sub

    Private Sub sliDilateErosion_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sliDilateErosion.ValueChanged
        ' Slider changes are ignored while bInit is False, so nothing is written to unit data and
        ' no redraw happens then.
        If Not bInit Then
            Exit Sub
        End If
        UnitDataN("dilateErodeLevel") = sliDilateErosion.Measurement
        imgMain.Refresh()
    End Sub


    ''' <summary>
    ''' Clears the mask and all seed figures, then sets the static unit to -1 and copies that into
    ''' the combo box, leaving no static unit selected.
    ''' </summary>
    Private Sub btnMaskClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMaskClear.Click

        '全てのマスクを取り消す
        Dim ret As Double
        ret = UnitDataN("ClearMask")

        ClearMaskSeedFigure()

        UnitDataN("StaticUnitNo") = -1  'do not use
        ucbStaticMaskUnit.ItemNo = UnitDataN("StaticUnitNo")
        imgMain.Refresh()
        lblMemoryError.Visible = False
    End Sub

    ''' <summary>
    ''' The figure list is rebuilt from the DynUnitNo stored in unit data. Index 0 reads ClearMask
    ''' and any other index reads GetImageFormate; either value becomes the error flag for the
    ''' dynamic mask label.
    ''' </summary>
    Private Sub ucbDynMaskUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbDynMaskUnit.SelectedIndexChanged
        ' Make figure list
        MakeDynFigureList(CInt(UnitDataN("DynUnitNo")), vscDynImageNum)

        'チェックモデルデータを確認
        'データが無ければエラーメッセージを表示

        Dim errFlg As Double = -1

        If ucbDynMaskUnit.SelectedIndex = 0 Then
            errFlg = UnitDataN("ClearMask")
        Else

            errFlg = UnitDataN("GetImageFormate")
        End If

        'エラーフラグがオンだったらエラーメッセージを表示
        ShowErrorMessage(errFlg, lblDynErrorMes)
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Rebuilds the static image-number control, then RefreshMaskWindow enables or disables the
    ''' mask settings group from CheckModelData.
    ''' </summary>
    Private Sub ucbStaticMaskUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbStaticMaskUnit.SelectedIndexChanged
        ' Make figure list
        MakeStaticFigureList(CInt(UnitDataN("StaticUnitNo")), vscStaticImageNum)

        'チェックモデルデータを確認
        'データが無ければエラーメッセージを表示
        RefreshMaskWindow()
        imgMain.Refresh()


    End Sub

    ''' <summary>
    ''' The new image number is stored first, so the GetImageFormate value read next is checked
    ''' against the new image.
    ''' </summary>
    Private Sub vscDynImageNum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vscDynImageNum.ValueChanged
        ' Set value
        UnitDataN("DynImageNo") = vscDynImageNum.Value

        'チェックモデルデータを確認
        'データが無ければエラーメッセージを表示
        Dim errFlg As Double = -1
        errFlg = UnitDataN("GetImageFormate")

        'エラーフラグがオンだったらエラーメッセージを表示
        ShowErrorMessage(errFlg, lblDynErrorMes)
        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Same order as the dynamic case, except that CheckModelData is read and the static error
    ''' label is used.
    ''' </summary>
    Private Sub vscStaticImageNum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vscStaticImageNum.ValueChanged
        ' Set value
        UnitDataN("StaticImageNo") = vscStaticImageNum.Value

        'チェックモデルデータを確認
        'データが無ければエラーメッセージを表示
        Dim errFlg As Double = -1
        errFlg = UnitDataN("CheckModelData")

        'エラーフラグがオンだったらエラーメッセージを表示
        ShowErrorMessage(errFlg, lblStaticErrorMes)
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Fits the image-number control to the number of images the unit reports. With unit -1 or a
    ''' count of 0, the control is disabled and shows 0, or the stored DynImageNo when SetUnitData
    ''' returns -1. A count of 0 also resets DynUnitNo to -1.
    ''' </summary>
    Private Sub MakeDynFigureList(ByVal unitNo As Integer, _
                                        ByRef figureValueSet As FZ_CustomControl.ValueSetControl)
        '' Make figure list and Set valueset
        If unitNo = -1 Then
            If SetUnitData("DynImageNo", 0) = -1 Then
                figureValueSet.Value = UnitDataN("DynImageNo")
            Else
                figureValueSet.Value = 0
            End If
            figureValueSet.Enabled = False
            Exit Sub
        End If
        ' Example: a count of 3 gives a range of 0 to 2. A stored DynImageNo of 5 is then pulled
        ' down to 2, while a stored value of 1 is kept.
        Dim maxCnt As Integer = GetUnitInfo(unitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.UnitSelectCount)
        If maxCnt > 0 Then
            If UnitDataN("DynImageNo") > maxCnt - 1 Then
                ' When SetUnitData returns -1, the control takes the value that UnitDataN reports
                ' instead of maxCnt - 1.
                If SetUnitData("DynImageNo", maxCnt - 1) = -1 Then
                    figureValueSet.MaxValue = UnitDataN("DynImageNo")
                    figureValueSet.Value = UnitDataN("DynImageNo")
                Else
                    figureValueSet.MaxValue = maxCnt - 1
                    figureValueSet.Value = maxCnt - 1
                End If
            Else
                figureValueSet.MaxValue = maxCnt - 1
                figureValueSet.Value = UnitDataN("DynImageNo")
            End If
            figureValueSet.Enabled = True
        Else
            UnitDataN("DynUnitNo") = -1
            If SetUnitData("DynImageNo", 0) = -1 Then
                figureValueSet.Value = UnitDataN("DynImageNo")
            Else
                figureValueSet.Value = 0
            End If
            figureValueSet.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same clamping as MakeDynFigureList, but StaticImageNo is written directly without checking a
    ''' SetUnitData result. Unit -1 or a count of 0 disables the control and resets StaticImageNo to
    ''' 0.
    ''' </summary>
    Private Sub MakeStaticFigureList(ByVal unitNo As Integer, _
                                        ByRef figureValueSet As FZ_CustomControl.ValueSetControl)
        '' Make figure list and Set valueset

        If unitNo = -1 Then
            figureValueSet.Value = 0
            UnitDataN("StaticImageNo") = 0
            figureValueSet.Enabled = False
            Exit Sub
        End If
        Dim maxCnt As Integer = GetUnitInfo(unitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.UnitSelectCount)
        If maxCnt > 0 Then
            figureValueSet.MaxValue = maxCnt - 1
            ' Example: with 4 images and StaticImageNo 6, both the control and the stored value
            ' become 3.
            If UnitDataN("StaticImageNo") > maxCnt - 1 Then
                figureValueSet.Value = maxCnt - 1
                UnitDataN("StaticImageNo") = maxCnt - 1
            Else
                figureValueSet.Value = UnitDataN("StaticImageNo")
            End If
            figureValueSet.Enabled = True
        Else
            ' A unit that reports no images is dropped, so StaticUnitNo becomes -1.
            UnitDataN("StaticUnitNo") = -1
            figureValueSet.Value = 0
            UnitDataN("StaticImageNo") = 0
            figureValueSet.Enabled = False
        End If
    End Sub


#End Region


#Region "ChooseTypeコンボボックス付近"

    ''' <summary>
    ''' Stores the choice index. Index 1 disables the extract-image check box, and the display layer
    ''' set is rebuilt for the new choice.
    ''' </summary>
    Private Sub chkchoose_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkchoose.SelectedIndexChanged
        UnitDataN("ChkChoose") = chkchoose.SelectedIndex

        'ChkChooseが0の場合抽出チェックボックスを使える用に
        'ChkChooseが1の場合抽出チェックボックスを使えないようにする。
        If chkchoose.SelectedIndex = 1 Then
            chkExtractImg.Enabled = False
        Else
            chkExtractImg.Enabled = True
        End If


        ' The mask-figure layer is added to the mask layers only when DrawFigureFlag is False.
        If DrawFigureFlag Then
            imgMain.subNo = GetMaskSubNo()
        Else
            imgMain.subNo = GetMaskSubNo() + SUBNO_MASKFIGURE
        End If

        imgMain.Refresh()

    End Sub

#End Region


    ''' <summary>
    ''' A press starts a stroke and paints at once, so a single click also edits the mask.
    ''' </summary>
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseDown
        DrawFlag = True
        setMaskDragedPoint(e.X, e.Y)

    End Sub


    Private Sub imgMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseMove
        '画面領域でのクリックのみを有効とする
        setMaskDragedPoint(e.X, e.Y)

    End Sub

    ''' <summary>
    ''' Ends the stroke. A modelMemoryError value of -1 makes the memory-error label visible.
    ''' </summary>
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        DrawFlag = False
        If Me.UnitDataN("modelMemoryError") = -1 Then
            lblMemoryError.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Paints one freehand point while a stroke is active. The point must lie strictly inside
    ''' imgMain; a point at 0 or beyond the width or height ends the stroke.
    ''' </summary>
    Private Sub setMaskDragedPoint(ByVal X As Double, ByVal Y As Double)

        Dim ret As Double


        '画面領域でのクリックのみを有効とする＆座標がマイナスになる事象に対応
        If DrawFlag And X < imgMain.Size.Width And Y < imgMain.Size.Height And X > 0 And Y > 0 Then

            Dim Point As Point

            ' Painting happens only while the freehand panel is visible. The screen point is
            ' converted with GetLawPoint before it is stored.
            If pnlFreeHandEdit.Visible Then
                'フリーハンドモードの時のみ有効
                Point = imgMain.GetLawPoint(CInt(X), CInt(Y))

                'Pointの値でシリアル番号を置換
                UnitDataN("paintSize") = ValSetFreeHandEdit.Value
                ' The OR radio button paints 255 and any other choice paints 0, with a brush size
                ' taken from ValSetFreeHandEdit.
                If rdoFreeHandEditOR.Checked Then
                    UnitDataN("paintVal") = 255
                Else
                    UnitDataN("paintVal") = 0
                End If

                ' The coordinates and brush settings are all written before EditStaticMask is
                ' read, because that read uses them.
                UnitDataN("paintX") = Point.X
                UnitDataN("paintY") = Point.Y
                ret = UnitDataN("EditStaticMask")
                imgMain.Refresh()
            End If
        Else
            ' Leaving the image ends the stroke, so moving back inside does not paint until the
            ' next MouseDown.
            DrawFlag = False
        End If

    End Sub

    Private Sub btnFreeHandEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreeHandEdit.Click
        '20100511　抽出画像を表示する
        ChangeMaskEditMode(6)

        ' While editing freehand, the extract image, its mask and the mask figures are drawn
        ' together.
        imgMain.subNo = SUBNO_EXTRACTIMG + SUBNO_EXTRACTIMG_MASK + SUBNO_MASKFIGURE

        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Goes back to mode 2 when staticMaskType is 0 and to mode 3 otherwise, the same numbers
    ''' RefreshMask uses for the two static mask kinds.
    ''' </summary>
    Private Sub btnFreeHandEditFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFreeHandEditFinish.Click '描画設定完了ボタン
        If UnitDataN("staticMaskType") = 0 Then
            ChangeMaskEditMode(2)
        Else
            ChangeMaskEditMode(3)

        End If

        imgMain.subNo = GetMaskSubNo() + SUBNO_MASKFIGURE
        imgMain.Refresh()
    End Sub


    Private Sub chkMaskSet_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMaskSet.CheckStateChanged
        ' Unchecking shows only the extract and measurement layers, drops the seed figures and
        ' switches to mode 0.
        If Not chkMaskSet.Checked Then
            imgMain.subNo = SUBNO_EXTRACTIMG + SUBNO_EXTRACTIMG_MEA

            '「マスク設定」で「抽出画像しない」選択時、スタティックマスク画像を表示してしまう
            '抽出画像しない時にスタティックマスク画像は表示しない
            ClearMaskSeedFigure()
            ChangeMaskEditMode(0)

        Else
            ' Checking redraws with the mask layers, reloads the mask settings through RefreshMask
            ' and copies the stored unit numbers back into both combo boxes.
            imgMain.subNo = GetMaskSubNo() + SUBNO_MASKFIGURE

            imgMain.Refresh()

            'チェックされたら設定値を取得して画面に反映
            RefreshMask()
            ucbDynMaskUnit.ItemNo = UnitDataN("DynUnitNo")
            ucbStaticMaskUnit.ItemNo = UnitDataN("StaticUnitNo")
        End If


    End Sub

    ''' <summary>
    ''' Sets the mask controls from unit data and picks the edit mode. isMask 0 gives mode 0;
    ''' otherwise maskType 0 gives static mode 2 or 3 from staticMaskType, and any other maskType
    ''' gives dynamic mode 1.
    ''' </summary>
    Private Sub RefreshMask()
        '各データを取得
        Dim isMask As Double = UnitDataN("isMask")
        Dim maskType As Double = UnitDataN("maskType")
        Dim staticMaskType As Double = UnitDataN("staticMaskType")

        Dim flag As Integer = -1

        If isMask = 0 Then
            chkMaskSet.Checked = False
            flag = 0                                        '画像無し

        Else
            chkMaskSet.Checked = True
            If maskType = 0 Then
                rdStaticMask.Checked = True
                If staticMaskType = 0 Then
                    rdAnyMask.Checked = True
                    flag = 2
                Else
                    rdImgMask.Checked = True
                    flag = 3
                End If
            Else
                ' The dynamic branch runs the same ClearMask or GetImageFormate check as the
                ' dynamic unit combo box.
                rdDynamicMask.Checked = True
                'チェックモデルデータを確認
                'データが無ければエラーメッセージを表示
                Dim errFlg As Double = -1
                If ucbDynMaskUnit.SelectedIndex = 0 Then
                    errFlg = UnitDataN("ClearMask")
                Else
                    errFlg = UnitDataN("GetImageFormate")
                End If

                'エラーフラグがオンだったらエラーメッセージを表示
                ShowErrorMessage(errFlg, lblDynErrorMes)

                flag = 1
            End If
        End If
        ' After the mode switch, FreeHandEnabled updates the undo button and the mask settings
        ' group.
        ChangeMaskEditMode(flag)

        FreeHandEnabled()
    End Sub

    ''' <summary>
    ''' The flag is a Double tested as a Boolean, so any nonzero value such as -1 counts as an error
    ''' and 0 counts as none.
    ''' </summary>
    Private Sub ShowErrorMessage(ByVal flag As Double, _
                                    ByRef errorMessageLable1 As FZ_CustomControl.LabelEx)
        'チェックモデルデータを確認
        'データが無ければエラーメッセージを表示
        If flag Then
            ' An error message hides the memory-error label, so only one of the two messages is
            ' shown.
            errorMessageLable1.Visible = True
            errorMessageLable1.ForeColor = Color.Red
            errorMessageLable1.Text = Me.GetText("CannotDoMaskErrorMessage")
            lblMemoryError.Visible = False
            Exit Sub
        End If
        ' With no error, the memory-error label follows modelMemoryError through MemoryErrorDisp.
        errorMessageLable1.Visible = False
        MemoryErrorDisp()
    End Sub


    ''' <summary>
    ''' The mask settings group is enabled only when CheckModelData returns exactly 0; the same
    ''' value drives the static error label.
    ''' </summary>
    Private Sub RefreshMaskWindow()
        'チェックモデルデータを確認
        'データが無ければエラーメッセージを表示

        Dim flag As Double = -1
        flag = UnitDataN("CheckModelData")

        If flag = 0 Then
            grpMaskSetting.Enabled = True
        Else
            grpMaskSetting.Enabled = False
        End If

        ShowErrorMessage(flag, lblStaticErrorMes)
    End Sub

    ''' <summary>
    ''' Undo is enabled only while at least one seed figure exists.
    ''' </summary>
    Private Sub FreeHandEnabled()

        Dim cnt As Integer = figSetMask.FigCount

        If cnt > 0 Then
            btnMaskUndo.Enabled = True

        Else
            btnMaskUndo.Enabled = False
        End If

        RefreshMaskWindow()
    End Sub

    ''' <summary>
    ''' Copies the check state into chkExtractImage. The layers are recomputed only on tab index 3,
    ''' which is also the case GetSubNo uses for the mask view.
    ''' </summary>
    Private Sub chkExtractImg_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExtractImg.CheckStateChanged
        chkExtractImage.Checked = chkExtractImg.Checked

        If tcNormal.SelectedIndex = 3 Then
            imgMain.subNo = Me.GetMaskSubNo() + SUBNO_MASKFIGURE
        End If
        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Only a modelMemoryError value of exactly -1 shows the label.
    ''' </summary>
    Private Sub MemoryErrorDisp()
        If UnitDataN("modelMemoryError") = -1 Then
            lblMemoryError.Visible = True
        Else
            lblMemoryError.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Maps a tab index to a display layer set. For monochrome images the binaryImage key is
    ''' checked and otherwise extractImage; a value of 0 there means the plain mask image is shown
    ''' instead of the extract image with its mask.
    ''' </summary>
    Private Function GetSubNo(ByVal index As Integer) As Integer

        Dim subNo As Integer = 0
        '抽出画像用のシリアル番号で必要かどうか

        Dim BinaryAreaExtract As Integer = 0

        If MonoColor = 1 Then
            BinaryAreaExtract = UnitDataN("binaryImage")
        Else
            BinaryAreaExtract = UnitDataN("extractImage")
        End If

        Select Case index
            Case 0
                subNo = SUBNO_EXTRACTIMG
            Case 1, 2, 4, 5, 6
                If BinaryAreaExtract = 0 Then       'モノクロの場合で領域検索が本当の場合は領域検索の結果を表示
                    subNo = SUBNO_MASKIMG
                Else
                    subNo = SUBNO_EXTRACTIMG + SUBNO_EXTRACTIMG_MASK
                End If
            ' On the mask tab, the mask layers and figures are drawn only while isMask is nonzero;
            ' otherwise the extract and measurement layers are drawn.
            Case 3
                'マスク設定なしの場合は文字を表示しない
                If UnitDataN("isMask") Then    'マスク画像が使われている場合
                    subNo = Me.GetMaskSubNo() + SUBNO_MASKFIGURE
                Else                              'マスク画像が使われていない場合
                    subNo = SUBNO_EXTRACTIMG + SUBNO_EXTRACTIMG_MEA
                End If
            ' Unlisted indexes fall back to SUBNO_COMMON.
            Case Else
                'それ以外の時
                subNo = SUBNO_COMMON    '' しなくても大丈夫

        End Select

        Return subNo

    End Function

    ''' <summary>
    ''' Chooses the mask layers from chkchoose. Example: choice 2 with an extract or binary value of
    ''' 0 gives SUBNO_MASKIMG, and a nonzero value gives SUBNO_EXTRACTIMG + SUBNO_EXTRACTIMG_MASK.
    ''' Choices outside 0 to 2 return 0.
    ''' </summary>
    Private Function GetMaskSubNo() As Integer
        Dim subNo As Integer = 0
        Dim BinaryAreaExtract As Integer = 0

        If MonoColor = 1 Then
            BinaryAreaExtract = UnitDataN("binaryImage")
        Else
            BinaryAreaExtract = UnitDataN("extractImage")
        End If

        If chkchoose.SelectedIndex = 0 Then
            If BinaryAreaExtract = 0 Then       'モノクロの場合で領域検索が本当の場合は領域検索の結果を表示
                subNo = SUBNO_COMMON
            Else
                subNo = SUBNO_EXTRACTIMG + SUBNO_EXTRACTIMG_MEA
            End If

        ElseIf chkchoose.SelectedIndex = 1 Then
            ' Choice 1 always draws the binary mask image, whatever the extract setting is.
            subNo = SUBNO_MASKIMG + SUBNO_MASKIMG_BINARY ' FigureSetting
        ElseIf chkchoose.SelectedIndex = 2 Then
            If BinaryAreaExtract = 0 Then       'モノクロの場合で領域検索が本当の場合は領域検索の結果を表示
                subNo = SUBNO_MASKIMG
            Else
                subNo = SUBNO_EXTRACTIMG + SUBNO_EXTRACTIMG_MASK
            End If

        End If

        Return subNo

    End Function

#End Region

End Class
