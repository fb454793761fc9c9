' Drives the mask-editing side of the form, including color-extracted seed figures, figure edit
' modes, static versus dynamic mask selection, undo and clear, unit and image-number pickers,
' free-hand painting and display check boxes. Handlers store settings by writing string keys into
' UnitDataN and read back Double results from action keys such as "makeStaticMask", "clearMask"
' and "checkModelData". Most handlers then pick a display through ChangeMaskEditMode (modes 0 to
' 6) and imgMain.subNo, and finish with imgMain.Refresh. State shared across handlers includes the
' field flag, DrawFigureFlag, DrawFlag and bInit. Settings keys are always written before the
' action key that uses them is read.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' The registered figure number passes through AddMaskSeedFigure. Only a zero result leads to a
    ''' read of "makeStaticMask". The undo button, mask-setting group and redraw are refreshed
    ''' whatever the result.
    ''' </summary>
    Private Sub colorsetMaskMake_ColorExtracted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles colorsetMaskMake.ColorExtracted

        '登録色取得
        Dim TargetNo(0) As Integer               '追加する図形番号を格納する。
        ' TargetNo has a single element (upper bound 0), so one figure number goes from
        ' GetFigureColor to AddMaskSeedFigure.
        colorsetMaskMake.GetFigureColor(TargetNo)
        '図形追加
        Dim ret As Integer
        ret = AddMaskSeedFigure(TargetNo)

        If ret = 0 Then
            'マスク作成
            Dim maskRet As Double
            maskRet = UnitDataN("makeStaticMask")
        End If

        'ボタン無効化 
        FreeHandEnabled()

        '描画処理呼び出し
        Call imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Shared by figRegion and figSetMask. Test mode shows the measure-mode group and Edit mode
    ''' hides it. The field flag is set to 1 by btnMaskEdit_Click. When flag is 0 or 1 it controls
    ''' DrawFigureFlag and the edit mode, and any other value leaves both alone.
    ''' </summary>
    Private Sub figRegion_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figRegion.ModeChanged, figSetMask.ModeChanged
        Dim figeditflag As Double
        If e.Mode() = FZ_CustomControl.FigEditMode.Test Then
            grpMeasureMode.Visible = True
            ' A zero "changeCheckMode" result disables the group and also unchecks chkCheckMode,
            ' so no check mode stays selected while it cannot be changed.
            figeditflag = UnitDataN("changeCheckMode")
            If figeditflag = 0 Then
                grpMeasureMode.Enabled = False
                chkCheckMode.Checked = False

            Else
                grpMeasureMode.Enabled = True
            End If

            ' On tab index 1, chkchoose index 0, 1 and 2 map to subNo 10002, 30258 and 30002, the
            ' same mapping used in btnFreeHandEditFinish_Click. Any other index keeps the previous
            ' subNo, and other tabs use SUBNO_MASKIMAGE.
            If tcNormal.SelectedIndex = 1 Then
                If chkchoose.SelectedIndex = 0 Then
                    imgMain.subNo = 10002
                ElseIf chkchoose.SelectedIndex = 1 Then
                    imgMain.subNo = 30258
                ElseIf chkchoose.SelectedIndex = 2 Then
                    imgMain.subNo = 30002
                End If
            Else
                imgMain.subNo = SUBNO_MASKIMAGE
            End If

            ' Test mode turns figure drawing off and selects mode 2. When flag is 1,
            ' FreeHandEnabled first re-evaluates the undo button and model data.
            If flag = 0 Or flag = 1 Then
                DrawFigureFlag = False
                If flag = 1 Then
                    FreeHandEnabled()
                End If
                ChangeMaskEditMode(2)
            End If


        ElseIf e.Mode() = FZ_CustomControl.FigEditMode.Edit Then
            grpMeasureMode.Visible = False

            ' Edit mode maps the same chkchoose indexes to a different set of subNo values.
            If tcNormal.SelectedIndex = 1 Then

                If chkchoose.SelectedIndex = 0 Then
                    imgMain.subNo = SUBNO_COMMON
                ElseIf chkchoose.SelectedIndex = 1 Then
                    imgMain.subNo = SUBNO_MASKIMAGE_BIN
                ElseIf chkchoose.SelectedIndex = 2 Then
                    imgMain.subNo = SUBNO_MASKIMAGE
                End If
            Else
                imgMain.subNo = SUBNO_MASKIMAGE
            End If
            ' Drawing is re-enabled for flag 0 or 1, but only flag 0 switches to mode 4. With flag
            ' 1 the current edit mode stays as it is.
            If flag = 0 Or flag = 1 Then
                DrawFigureFlag = True
                If flag = 0 Then
                    ChangeMaskEditMode(4)
                End If
            End If

        End If

        '再描画
        Call imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so one switch runs it twice. Each run acts on
    ''' rdDynamicMask.Checked rather than on the sender. Dynamic sets maskType 1, resets
    ''' staticUnitNo to -1 and clears seed figures before mode 1. Static sets maskType 0, resets
    ''' dynUnitNo to -1 and takes mode 2 or 3 from the sub-type radios.
    ''' </summary>
    Private Sub rdStaticMask_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdStaticMask.CheckedChanged, rdDynamicMask.CheckedChanged
        '動的
        If rdDynamicMask.Checked Then
            UnitDataN("maskType") = 1
            '静的単位の初期化
            UnitDataN("staticUnitNo") = -1
            ' ItemNo is read back from UnitDataN after the write, so the combo shows the stored
            ' value rather than a local -1.
            ucbStaticMaskUnit.ItemNo = UnitDataN("staticUnitNo")
            ClearMaskSeedFigure()
            ChangeMaskEditMode(1)
        Else
            '静的
            UnitDataN("maskType") = 0
            '動的単位の初期化
            UnitDataN("dynUnitNo") = -1
            ucbDynMaskUnit.ItemNo = UnitDataN("dynUnitNo")
            'マスクを作成
            If rdAnyMask.Checked Then
                '参照なし
                UnitDataN("staticMaskType") = 0
                ChangeMaskEditMode(2)
            ElseIf rdImgMask.Checked Then
                '画像マスク
                UnitDataN("staticMaskType") = 1
                ChangeMaskEditMode(3)
            End If
        End If

        '描画処理呼び出し
        Call imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' This also runs once per radio on a switch, and it reads "clearMask" each time before
    ''' branching. The "any" choice stores type 0, drops the reference unit and selects mode 2.
    ''' Otherwise type 1 rebuilds the static image spinner and clears seed figures before mode 3.
    ''' </summary>
    Private Sub rdAnyMask_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdImgMask.CheckedChanged, rdAnyMask.CheckedChanged

        Dim ret As Double
        ret = UnitDataN("clearMask")

        If rdAnyMask.Checked = True Then
            'staticMaskType 0 : 参照なし 1 : 画像マスク
            UnitDataN("staticMaskType") = 0
            '静的単位の初期化
            UnitDataN("staticUnitNo") = -1
            ucbStaticMaskUnit.ItemNo = UnitDataN("staticUnitNo")
            ChangeMaskEditMode(2)
        Else
            UnitDataN("staticMaskType") = 1
            'イメージグリッドの作成
            MakeStaticFigureList(UnitDataN("staticUnitNo"), vscStaticImageNum)
            ClearMaskSeedFigure()
            ChangeMaskEditMode(3)
        End If

        '描画処理呼び出し
        Call imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' After the last seed figure is removed, the remaining count decides the next read. With zero
    ''' figures left, "clearMask" is read and the memory error label is hidden. Otherwise
    ''' "makeStaticMask" is read with the figures that remain.
    ''' </summary>
    Private Sub btnMaskUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaskUndo.Click
        '最後に追加された図形を削除する
        ReduceMaskSeedFigure(False)
        Dim i As Integer
        Dim ret As Double
        Dim allClear As Double
        i = figSetMask.FigCount()
        If i = 0 Then
            allClear = UnitDataN("clearMask")
            lblMemoryError.Visible = False
        Else
            ret = UnitDataN("makeStaticMask")
        End If

        '描画処理呼び出し
        Call imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Setting the field flag to 1 changes how figRegion_ModeChanged treats later Test and Edit
    ''' switches.
    ''' </summary>
    Private Sub btnMaskEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaskEdit.Click
        flag = 1
        ChangeMaskEditMode(5)

    End Sub

    ''' <summary>
    '''   スライダコントロールの値変更イベント
    ''' </summary>
    ''' <param name="sender">念のため</param>
    ''' <param name="e">念のため</param>
    Private Sub sliDilateErosion_ValueChanged(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles sliDilateErosion.ValueChanged

        ' The Message1 caution appears only once bInit is True, so slider changes before that stay
        ' silent.
        If bInit = True Then
            figSetMask.CautionMessage = GetText("Message1")
            figSetMask.Caution()

        End If
    End Sub

    ''' <summary>
    ''' The local flag shadows the form field of the same name, so this handler leaves the field
    ''' read by figRegion_ModeChanged unchanged.
    ''' </summary>
    Private Sub btnMaskClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaskClear.Click

        Dim flag As Double

        flag = UnitDataN("clearMask")

        'マスク描画してある図形の全消去
        Call ClearMaskSeedFigure()

        '画像マスクの処理
        UnitDataN("staticUnitNo") = -1
        ucbStaticMaskUnit.ItemNo = UnitDataN("staticUnitNo")

        '再描画
        Call imgMain.Refresh()

        lblMemoryError.Visible = False

    End Sub

    ''' <summary>
    ''' The spinner is rebuilt from dynUnitNo before the combo index is checked. Index 0 reads
    ''' "clearMask" and any other index reads "getImageFormate". The initial -1 is always
    ''' overwritten, and a nonzero result shows the error text.
    ''' </summary>
    Private Sub ucbDynMaskUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbDynMaskUnit.SelectedIndexChanged

        Dim ret As Double
        MakeDynFigureList(UnitDataN("dynUnitNo"), vscDynImageNum)
        '動的マスクを解除
        ret = -1
        If ucbDynMaskUnit.SelectedIndex = 0 Then
            ret = UnitDataN("clearMask")
        Else
            ret = UnitDataN("getImageFormate")
        End If
        ShowErrorMessage(ret, lblDynErrorMes)
        '描画処理呼び出し
        Call imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Rebuilding the spinner before RefreshMaskWindow means "checkModelData" sees any clamped
    ''' staticImageNo.
    ''' </summary>
    Private Sub ucbStaticMaskUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbStaticMaskUnit.SelectedIndexChanged

        MakeStaticFigureList(UnitDataN("staticUnitNo"), vscStaticImageNum)
        'マスク画像を表示する。
        RefreshMaskWindow()

        '描画処理呼び出し
        Call imgMain.Refresh()
    End Sub

    Private Sub vscDynImageNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscDynImageNum.ValueChanged

        Dim ret As Double

        ' dynImageNo is written first so that "getImageFormate" is evaluated for the newly chosen
        ' image.
        UnitDataN("dynImageNo") = vscDynImageNum.Value

        ret = UnitDataN("getImageFormate")
        ShowErrorMessage(ret, lblDynErrorMes)

        '描画処理呼び出し
        Call imgMain.Refresh()


    End Sub

    Private Sub vscStaticImageNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscStaticImageNum.ValueChanged
        Dim ret As Double

        ' Same order as the dynamic spinner: staticImageNo is stored before "CheckModelData" is
        ' read and reported in the static error label.
        UnitDataN("staticImageNo") = vscStaticImageNum.Value

        ret = UnitDataN("CheckModelData")
        ShowErrorMessage(ret, lblStaticErrorMes)

        '描画処理呼び出し
        Call imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Clamps dynImageNo to the unit's output image range and sets up the spinner. When SetUnitData
    ''' returns -1, the spinner shows the value read back from dynImageNo, and otherwise it shows
    ''' the requested number. Example: with 3 images and a stored dynImageNo of 5, the value 2 is
    ''' requested and MaxValue becomes 2 when the return is not -1.
    ''' </summary>
    Private Sub MakeDynFigureList(ByVal unitNo As Integer, ByRef figureValueSet As FZ_CustomControl.ValueSetControl)
        Dim imageCount As Integer
        Dim ret As Double
        If unitNo = -1 Then
            ret = SetUnitData("dynImageNo", 0)
            If ret = -1 Then
                figureValueSet.Value = UnitDataN("dynImageNo")
            Else
                figureValueSet.Value = 0
            End If
            figureValueSet.Enabled = False
            Return
        End If
        ' OutputImageCount fixes the upper bound. A count of 0 or less falls through to the reset
        ' branch below.
        imageCount = FZ_FormBase.FZ_FormBase.GetUnitInfo(unitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.OutputImageCount)
        If imageCount > 0 Then

            '現在の画像No
            If UnitDataN("dynImageNo") > imageCount - 1 Then
                ret = SetUnitData("dynImageNo", imageCount - 1)
                If ret = -1 Then
                    figureValueSet.MaxValue = UnitDataN("dynImageNo")
                    figureValueSet.Value = UnitDataN("dynImageNo")
                Else
                    figureValueSet.MaxValue = imageCount - 1
                    figureValueSet.Value = imageCount - 1
                End If
            Else
                figureValueSet.MaxValue = imageCount - 1
                figureValueSet.Value = UnitDataN("dynImageNo")
            End If

            figureValueSet.Enabled = True
        Else
            ' A unit with no output images is dropped by setting dynUnitNo to -1. The spinner is
            ' then disabled at image 0.
            UnitDataN("dynUnitNo") = -1
            ret = SetUnitData("dynImageNo", 0)
            If ret = -1 Then
                figureValueSet.Value = UnitDataN("dynImageNo")
            Else

                figureValueSet.Value = 0
            End If
            figureValueSet.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Static variant: it writes UnitDataN directly and checks no return value. Example: with 4
    ''' images and staticImageNo 6, MaxValue becomes 3 and both the spinner and the stored value
    ''' become 3, while a stored value of 2 is shown as 2. Unit -1 and zero images both give a
    ''' disabled spinner at 0, and zero images also clears staticUnitNo.
    ''' </summary>
    Private Sub MakeStaticFigureList(ByVal unitNo As Integer, ByRef figureValueSet As FZ_CustomControl.ValueSetControl)
        Dim imageCount As Integer
        If unitNo = -1 Then
            figureValueSet.Value = 0
            UnitDataN("staticImageNo") = 0
            figureValueSet.Enabled = False
            Return
        End If
        imageCount = FZ_FormBase.FZ_FormBase.GetUnitInfo(unitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.OutputImageCount)
        If imageCount > 0 Then
            figureValueSet.MaxValue = imageCount - 1
            If UnitDataN("staticImageNo") > imageCount - 1 Then
                figureValueSet.Value = imageCount - 1
                UnitDataN("staticImageNo") = imageCount - 1
            Else
                figureValueSet.Value = UnitDataN("staticImageNo")
            End If
            figureValueSet.Enabled = True
        Else
            UnitDataN("staticUnitNo") = -1
            figureValueSet.Value = 0
            UnitDataN("staticImageNo") = 0
            figureValueSet.Enabled = False
        End If

    End Sub

    Private Sub chkchoose_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkchoose.SelectedIndexChanged


        ' The stored "chkChoose" value decides the subNo here rather than the control's
        ' SelectedIndex, using the same three-way mapping.
        If CInt(UnitDataN("chkChoose")) = 0 Then
            imgMain.subNo = 10002
        ElseIf CInt(UnitDataN("chkChoose")) = 1 Then
            imgMain.subNo = 30258
        ElseIf CInt(UnitDataN("chkChoose")) = 2 Then
            imgMain.subNo = 30002
        End If

        '再描画
        Call imgMain.Refresh()

    End Sub

    Private Sub setMaskDragedPoint(ByVal X As Double, ByVal Y As Double)

        Dim ret As Double
        Dim Pos As System.Drawing.Point

        ' A point is painted only while DrawFlag is set and the point lies inside the image
        ' window, with X and Y above 0. Any other point clears DrawFlag, so painting stays
        ' off until DrawFlag is set again.
        If DrawFlag = True And X < imgMain.Size.Width And Y < imgMain.Size.Height And X > 0 And Y > 0 Then
            If pnlFreeHandEdit.Visible = True Then

                ' CInt rounds X and Y to whole pixels before GetLawPoint converts the window point
                ' for the mask.
                Pos = imgMain.GetLawPoint(CInt(X), CInt(Y))

                'マスクサイズ
                UnitDataN("paintSize") = ValSetFreeHandEdit.Value

                '描画色
                If rdoFreeHandEditOR.Checked = True Then
                    '塗りつぶし 
                    UnitDataN("paintVal") = 255
                Else
                    '消去
                    UnitDataN("paintVal") = 0
                End If

                'マスク描画座標決定
                UnitDataN("paintX") = Pos.X
                ' Size, value (255 to fill, 0 to erase) and position must all be written before
                ' "editStaticMask" is read, because that read uses them as one paint step.
                UnitDataN("paintY") = Pos.Y

                ret = UnitDataN("editStaticMask")

                '描画処理呼び出し
                Call imgMain.Refresh()
            End If
        Else
            DrawFlag = False
        End If

    End Sub


    ''' <summary>
    ''' Mode 6 and subNo 30002 are kept together while free-hand painting is active.
    ''' </summary>
    Private Sub btnFreeHandEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreeHandEdit.Click

        'マスク図形入れない
        ChangeMaskEditMode(6)
        imgMain.subNo = 30002
        Call imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' The edit mode returns to 2 or 3 according to staticMaskType, and the display subNo is
    ''' restored from chkchoose.
    ''' </summary>
    Private Sub btnFreeHandEditFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreeHandEditFinish.Click
        '描画物コントロールリスト再描画
        If UnitDataN("staticMaskType") = 0 Then
            ChangeMaskEditMode(2)
        Else
            ChangeMaskEditMode(3)
        End If
        '描画処理呼び出し
        If chkchoose.SelectedIndex = 0 Then
            imgMain.subNo = 10002
        ElseIf chkchoose.SelectedIndex = 1 Then
            imgMain.subNo = 30258
        ElseIf chkchoose.SelectedIndex = 2 Then
            imgMain.subNo = 30002
        End If
        Call imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Unchecking clears seed figures and selects mode 0. Checking reloads the unit's settings
    ''' through RefreshMask and then syncs both unit combos. The subNo then follows "isMask" and
    ''' "chkChoose", but this handler does not call Refresh.
    ''' </summary>
    Private Sub chkMaskSet_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMaskSet.CheckStateChanged
        If chkMaskSet.Checked = False Then
            ClearMaskSeedFigure()
            ChangeMaskEditMode(0)
        Else
            RefreshMask()

            '動的単位の初期化
            ucbDynMaskUnit.ItemNo = UnitDataN("dynUnitNo")
            ucbStaticMaskUnit.ItemNo = UnitDataN("staticUnitNo")
        End If

        ''ﾏｽｸ表示なし
        If CInt(UnitDataN("isMask")) = 0 Then
            imgMain.subNo = SUBNO_COMMON
            ''ﾏｽｸ描画なし
        Else
            If CInt(UnitDataN("chkChoose")) = 0 Then
                imgMain.subNo = 10002
            ElseIf CInt(UnitDataN("chkChoose")) = 1 Then
                imgMain.subNo = 30258
            ElseIf CInt(UnitDataN("chkChoose")) = 2 Then
                imgMain.subNo = 30002
            End If
        End If

    End Sub

    'マスクの表示(今、表示されているものを消す。その後に、設定されているマスクを表示する)
    Private Sub RefreshMask()

        '単位切替時、ユニットのマスク設定を読込、描画する。
        Dim isMask As Double                     'マスク作成？
        Dim maskType As Double                   '静的？動的？
        Dim staticMaskType As Double             '白マスク上に描く？画像ファイル？

        ' Setting Checked on the check box and radios below raises their change handlers whenever
        ' the value actually changes, so those handlers run as part of this reload.
        Dim flag As Double

        isMask = UnitDataN("isMask")
        maskType = UnitDataN("maskType")
        staticMaskType = UnitDataN("staticMaskType")
        flag = UnitDataN("checkMeasurementType")

        ' A zero "checkMeasurementType" disables the mask check box and returns at mode 0 before
        ' isMask or the mask types are applied.
        If flag = 0 Then
            chkMaskSet.Enabled = False
            ChangeMaskEditMode(0)
            Exit Sub
            'マスクタブで比較なしを選択している時、マスク設定を入れない
        Else
            'マスクチェックボックスの検査タイプに関する処理

            chkMaskSet.Enabled = True

            If isMask = 0 Then
                chkMaskSet.Checked = False
                ChangeMaskEditMode(0)
            Else
                chkMaskSet.Checked = True
                '静的か動的かによる描画の違い            
                If maskType = 0 Then
                    rdStaticMask.Checked = True
                    If staticMaskType = 0 Then
                        '参照をしないならば白マスクを拡大するユーザー編集モード
                        rdAnyMask.Checked = True
                        ChangeMaskEditMode(2)
                    Else
                        '画像マスクを作成し、その範囲を白マスクを拡大することで研らすユーザー編集モード
                        rdImgMask.Checked = True
                        ChangeMaskEditMode(3)
                    End If
                Else
                    rdDynamicMask.Checked = True
                    Dim ret As Double
                    ret = -1
                    If ucbDynMaskUnit.SelectedIndex = 0 Then
                        ret = UnitDataN("ClearMask")
                    Else
                        'マスクを作成するなりして読込
                        ret = UnitDataN("GetImageFormate")
                    End If
                    ShowErrorMessage(ret, lblDynErrorMes)
                    ChangeMaskEditMode(1)
                End If
                FreeHandEnabled()

            End If

        End If

    End Sub

    ''' <summary>
    ''' A nonzero flag shows the red CannotDoMaskErrorMessage in the given label and hides the
    ''' memory error label. Zero hides the given label and leaves the memory label to
    ''' MemoryErrorDisp.
    ''' </summary>
    Private Sub ShowErrorMessage(ByVal flag As Double, ByRef errorMessageLable1 As FZ_CustomControl.LabelEx)
        If flag <> 0 Then
            errorMessageLable1.Visible = True
            errorMessageLable1.ForeColor = Color.Red
            errorMessageLable1.Text = GetText("CannotDoMaskErrorMessage")
            lblMemoryError.Visible = False
        Else
            errorMessageLable1.Visible = False
            MemoryErrorDisp()
        End If

    End Sub

    ''' <summary>
    ''' grpMaskSetting is enabled only when "checkModelData" returns 0, and the same result drives
    ''' the static error label. The initial -1 is always overwritten.
    ''' </summary>
    Private Sub RefreshMaskWindow()
        Dim errFlg As Double
        'Maskbeforeform画面上の処理
        errFlg = -1
        errFlg = UnitDataN("checkModelData")
        If errFlg = 0 Then
            grpMaskSetting.Enabled = True
        Else
            grpMaskSetting.Enabled = False
        End If
        ShowErrorMessage(errFlg, lblStaticErrorMes)

    End Sub

    ''' <summary>
    ''' Undo is enabled only while figSetMask holds at least one figure. Every call ends in
    ''' RefreshMaskWindow, so callers also re-check the model data.
    ''' </summary>
    Private Sub FreeHandEnabled()

        Dim i As Integer
        ''初期化自由描画操作
        i = figSetMask.FigCount

        If i > 0 Then
            btnMaskUndo.Enabled = True
        Else
            btnMaskUndo.Enabled = False

        End If

        RefreshMaskWindow()

    End Sub


    Private Sub MemoryErrorDisp()
        ' Any runtime error before Exit Sub jumps to COMMON_ERROR and surfaces as a new
        ' ApplicationException that carries none of the original error's details.
        On Error GoTo COMMON_ERROR

        If UnitDataN("modelMemoryError") = -1 Then
            lblMemoryError.Visible = True
        Else
            lblMemoryError.Visible = False
        End If

        Exit Sub

        '異常処理
COMMON_ERROR:
        Throw New ApplicationException

    End Sub
#Region " imgMainの設定 "
    ''' <summary>
    '''   imgMainのsubNoを設定する。
    ''' </summary>
    Private Sub SetSubNo()
        ' Starts from the base value 30032 and adds offsets. A checked chkMeasArea takes priority,
        ' so the defect offset is skipped even when chkDispRegion is checked. Profile and element
        ' offsets add independently. Example: region and element checked, measurement area
        ' unchecked, gives 30032 + SUBNO_MASKIMAGE_DEFECT + SUBNO_MASKIMAGE_ELEM.
        Dim tSubNo As Integer = 30032

        ' 計測ｴﾘｱ - 欠陥領域(優先)のSubNo設定 
        If chkMeasArea.Checked Then
            tSubNo = tSubNo + SUBNO_MASKIMAGE_MEASAREA
        Else
            If chkDispRegion.Checked Then
                tSubNo = tSubNo + SUBNO_MASKIMAGE_DEFECT
            End If
        End If

        ' 色差ﾌﾟﾛﾌｧｲﾙのSubNo設定 
        If chkDispProfile.Checked Then
            tSubNo = tSubNo + SUBNO_MASKIMAGE_COLORDIFF
        End If

        ' 要素のSubNo設定 
        If chkDispElement.Checked Then
            tSubNo = tSubNo + SUBNO_MASKIMAGE_ELEM
        End If

        imgMain.subNo = tSubNo

    End Sub
#End Region


    ''' <summary>
    ''' Only the profile and element check boxes call SetSubNo here, and neither handler calls
    ''' imgMain.Refresh.
    ''' </summary>
    Private Sub chkDispProfile_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDispProfile.CheckStateChanged
        SetSubNo()
    End Sub

    Private Sub chkDispElement_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkDispElement.CheckStateChanged
        SetSubNo()
    End Sub
End Class
