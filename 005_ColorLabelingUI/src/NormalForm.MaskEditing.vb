' Drives the mask tab of the form (tab index 3): choosing no mask, a dynamic mask, or a static
' mask built from color seeds or from images, plus freehand painting, extract-image display and
' sort settings. Settings are written through UnitDataN keys, and reads of keys such as ClearMask,
' MakeStaticMask, GetImageFormate and CheckModelData return result codes that the handlers check
' or pass to ShowErrorMessage. ChangeMaskEditMode is the single layout switch, reached from the
' radio handlers, RefreshMask, the edit buttons and figure-control mode events. Seed figures live
' in figSetMask and are mirrored to unit figure 2 by the Add, Reduce and Clear routines. The
' fields flag, DrawFigureFlag and DrawFlag are shared between these handlers to track figure-edit
' and paint state.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl
Imports ProcItemForm.ProcItemFormEx
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "マスク関連"
    ''' <summary>
    ''' マスク設定方法によってコントロールを表示
    ''' </summary>
    ''' <param name="mode">
    ''' 0:IsMask=0
    ''' 1:IsMask=1,maskType=1
    ''' 2:IsMask=1,maskType=0,staticMaskType=0
    ''' 3:IsMask=1,maskType=0,staticMaskType=1
    ''' 4:IsMask=1,maskType=0,staticMaskType=0,DrawFigureMode
    ''' 5:IsMask=1,maskType=0,staticMaskType=1,DrawFigureMode
    ''' 6:FreeHandEditMode</param>
    ''' <remarks>改訂</remarks>
    Private Sub ChangeMaskEditMode(ByVal mode As Integer)
        ' Layout changes apply only while the mask tab (index 3) is selected; calls from any other
        ' tab leave every control as it was.
        If tcNormal.SelectedIndex <> 3 Then
            Exit Sub
        End If

        Select Case mode
            Case 0
                grpMask.Visible = True
                rdDynamicMask.Enabled = False
                rdStaticMask.Enabled = False
                grpDynMask.Visible = False
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = False
                grpStaticMask.Visible = False
                grpMaskSetting.Visible = False
                pnlFreeHandEdit.Visible = False
                figsetColorArea.Visible = False
                figSetMask.Visible = False
                btnMaskClear.Visible = False
            Case 1
                grpMask.Visible = True
                rdDynamicMask.Enabled = True
                rdStaticMask.Enabled = True
                grpDynMask.Visible = True
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = True
                grpStaticMask.Visible = False
                grpMaskSetting.Visible = False
                pnlFreeHandEdit.Visible = False
                figsetColorArea.Visible = False
                figSetMask.Visible = False
                btnMaskClear.Visible = False
                ' The dynamic image-number control is rebuilt from the currently stored dynamic
                ' unit, so its range matches that unit's figure count.
                MakeDynFigureList(UnitDataN("DynUnitNo"), vscDynImageNum)
            Case 2
                grpMask.Visible = True
                rdDynamicMask.Enabled = True
                rdStaticMask.Enabled = True
                grpDynMask.Visible = False
                colorsetMaskMake.Visible = True
                grpShowSet.Visible = True
                grpStaticMask.Visible = True
                grpStaticMask.Height = 250
                grpManualSet.Visible = True

                ' figsetColorArea is shared between modes 2 and 4; here it is re-parented into the
                ' manual-set group, and mode 4 moves it onto the tab page itself.
                grpManualSet.Controls.Add(figsetColorArea)
                figsetColorArea.Location = New Point(3, 25)
                ' One figure, no delete and no OR/NOT switch, tagged "MaskSetting", so the control
                ' only ever holds the single color-area figure.
                figsetColorArea.FigureMax = 1
                If figsetColorArea.DataIdentNum_Figure <> 1 Then
                    figsetColorArea.DataIdentNum_Figure = 1
                End If
                figsetColorArea.DataIdent = "MaskSetting"
                figsetColorArea.DeleteDisable = True
                figsetColorArea.OrNotEnabled = False
                ' With no image window attached, the figure cannot be drawn on imgMain while in
                ' this layout; mode 4 attaches imgMain for drawing.
                figsetColorArea.ImageWindow = Nothing

                grpStaticImgMask.Visible = False
                grpMaskSetting.Location = New Point(13, 330)
                grpMaskSetting.Visible = True
                pnlFreeHandEdit.Visible = False
                figsetColorArea.Visible = True
                figSetMask.Visible = False
                ' Resetting flag to 0 marks that figure editing now starts from the color-area
                ' control rather than from btnMaskEdit, which sets flag to 1.
                flag = 0
                btnMaskClear.Visible = True
                btnMaskClear.Location = New Point(260, 510)
            Case 3
                grpMask.Visible = True
                rdDynamicMask.Enabled = True
                rdStaticMask.Enabled = True
                grpDynMask.Visible = False
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = True
                grpStaticMask.Visible = True
                grpStaticMask.Height = 155
                grpManualSet.Visible = False
                grpStaticImgMask.Visible = True
                figsetColorArea.Visible = False
                figSetMask.Visible = False
                grpMaskSetting.Location = New Point(13, 240)
                grpMaskSetting.Visible = True
                pnlFreeHandEdit.Visible = False
                btnMaskClear.Visible = True
                btnMaskClear.Location = New Point(260, 425)
                ' Image-mask mode rebuilds the static image-number list from the stored static
                ' unit before the user can pick an image.
                MakeStaticFigureList(UnitDataN("StaticUnitNo"), vscStaticImageNum)
            Case 4
                grpMask.Visible = False
                grpDynMask.Visible = False
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = True
                grpStaticMask.Visible = False
                grpMaskSetting.Visible = False
                pnlFreeHandEdit.Visible = False
                figSetMask.Visible = False

                tcNormal.TabPages.Item(3).Controls.Add(figsetColorArea)
                figsetColorArea.Location = New Point(13, 15)
                figsetColorArea.FigureMax = 1
                If figsetColorArea.DataIdentNum_Figure <> 1 Then
                    figsetColorArea.DataIdentNum_Figure = 1
                End If
                figsetColorArea.DataIdent = "MaskSetting"
                figsetColorArea.DeleteDisable = True
                figsetColorArea.OrNotEnabled = False
                ' Drawing mode attaches imgMain so the color area is drawn directly on the main
                ' image.
                figsetColorArea.ImageWindow = imgMain
                btnMaskClear.Visible = False
            Case 5
                grpMask.Visible = False
                grpDynMask.Visible = False
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = True
                grpStaticMask.Visible = False
                grpMaskSetting.Visible = False
                pnlFreeHandEdit.Visible = False
                figsetColorArea.Visible = False
                figSetMask.Visible = True
                btnMaskClear.Visible = False
                ' Mode 5 is entered from btnMaskEdit; switching figSetMask into edit mode raises
                ' ModeChanged, handled by figsetColorArea_ModeChanged.
                figSetMask.SwitchEditMode()
            Case 6
                grpMask.Visible = False
                grpDynMask.Visible = False
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = False
                grpStaticMask.Visible = False
                grpMaskSetting.Visible = False
                pnlFreeHandEdit.Visible = True
                figsetColorArea.Visible = False
                figSetMask.Visible = False
                btnMaskClear.Visible = False
        End Select

    End Sub

    ''' <summary>
    ''' マスクシードデータをクリアする(空の図形データをスタティックデータに登録)
    ''' </summary>
    ''' <remarks>各Study(Deflect,Exist,Color,Edge)に実装</remarks>
    Private Sub ClearMaskSeedFigure()
        ' Seven zeros with a zero header form the empty figure set; the same array goes to the
        ' control and to unit figure 2 so the two stay in step.
        Dim fig(6) As Integer
        fig(0) = 0

        figSetMask.SetFigureData(fig)
        FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, 2, fig)

        ' With no seeds left there is nothing to undo, and the mask-setting group stays disabled
        ' until RefreshMaskWindow re-enables it.
        btnMaskUndo.Enabled = False
        grpMaskSetting.Enabled = False
    End Sub

    ''' <summary>
    ''' マスクシードデータを追加する
    ''' </summary>
    ''' <param name="fig">追加する図形データ</param>
    ''' <returns>追加の成否</returns>
    ''' <remarks>rdDeleteNOTの押されているケースのみ追加の成否を変更</remarks>
    Private Function AddMaskSeedFigure(ByRef fig() As Integer) As Integer
        ' Returns 0 to skip, -1 when rejected, and 0 after adding; at the eight-figure limit
        ' nothing is added but 0 is still returned, so the caller proceeds as on success.
        Dim fcnt As Integer = figSetMask.FigCount
        If fcnt = 8 Then
            Return 0                     ''最大値の制限
        End If

        ' The first seed cannot be a NOT figure; the user is told and -1 keeps the caller from
        ' building the static mask.
        If (fcnt = 0) AndAlso rdDeleteNOT.Checked Then
            MessageDialog.Show(GetText("ErrorMessageMask"), GetText("ErrorTitle"))
            Return -1
        End If

        ' Header word for the new data, chosen by the count before adding: with 2 existing figures
        ' the new set of 3 uses entry 2. ReduceMaskSeedFigure uses the same table, indexed by the
        ' new count minus one.
        Dim syuFigInfo(8) As Integer
        syuFigInfo(0) = 65560   ''0個目に作成したとき
        syuFigInfo(1) = 131116  ''1個目に作成したとき
        syuFigInfo(2) = 196672
        syuFigInfo(3) = 262228
        syuFigInfo(4) = 327784  ''4個目に作成したとき
        syuFigInfo(5) = 393340
        syuFigInfo(6) = 458896
        syuFigInfo(7) = 524452  ''7個目に作成したとき

        Dim preFig() As Integer = {0}
        ' GetFigureData fills preFig with the current header plus five words per figure.
        figSetMask.GetFigureData(preFig)

        'データ長は、フラグ＋図形ごとに5データ
        Dim figMaxLen As Integer = fcnt * 5 + 1

        ' Example with fcnt = 2: figMaxLen = 11, so tmpFig has indexes 0 to 15; words 1 to 10 are
        ' copied from the old data and the new figure goes to 11 to 15.
        Dim tmpFig(figMaxLen + 4) As Integer
        tmpFig(0) = syuFigInfo(fcnt)

        For i As Integer = 1 To figMaxLen - 1
            tmpFig(i) = preFig(i)
        Next

        If rdDeleteNOT.Checked Then
            ' Only in NOT mode is &H10000 added to the new figure's first word; otherwise fig(1)
            ' is stored as given.
            tmpFig(figMaxLen) = fig(1) + &H10000 '' + 演算であるため
        Else
            tmpFig(figMaxLen) = fig(1)
        End If

        tmpFig(figMaxLen + 1) = fig(2)
        tmpFig(figMaxLen + 2) = fig(3)
        tmpFig(figMaxLen + 3) = fig(4)
        tmpFig(figMaxLen + 4) = fig(5)

        figSetMask.SetFigureData(tmpFig)   '' カラーマスクを作成
        ' The same array is stored as unit figure 2 so the unit data matches what figSetMask
        ' shows.
        FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, 2, tmpFig)

        Return 0
    End Function

    ''' <summary>
    ''' マスクシードデータを削除する
    ''' </summary>
    ''' <param name="allFlg">最後の1個だけを消すときはFalse,全て消すときはTrue</param>
    ''' <remarks>各Studay(Deflect,Exist,Color,Edge)で実装</remarks>
    Private Sub ReduceMaskSeedFigure(ByVal allFlg As Boolean)
        ' Sets the figure data index to 2 before reading the count, matching the unit figure
        ' number used by SetUnitFigure.
        figSetMask.DataIdentNum_Figure = 2

        Dim fcnt As Integer = figSetMask.FigCount

        If fcnt = 0 Then
            Exit Sub
        End If

        ''ひとつになった時の対応
        If ((fcnt = 1) Or allFlg) Then
            ' Removing the only figure, or all figures, clears the mask and resets to the empty
            ' figure set rather than building a header-only array.
            Dim ret As Double = UnitDataN("ClearMask")
            ClearMaskSeedFigure()
            Exit Sub
        End If

        '' テーブルをここで定義
        Dim syuFigInfo(8) As Integer
        syuFigInfo(0) = 65560
        syuFigInfo(1) = 131116
        syuFigInfo(2) = 196672
        syuFigInfo(3) = 262228
        syuFigInfo(4) = 327784
        syuFigInfo(5) = 393340
        syuFigInfo(6) = 458896
        syuFigInfo(7) = 524452

        Dim preFig() As Integer = {0}
        figSetMask.GetFigureData(preFig)

        ' Example with fcnt = 3: figMaxLen = 15, tmpFig has indexes 0 to 10 (two figures), words 1
        ' to 10 are kept, and the header is entry 1, the same one used when the second figure was
        ' added.
        Dim figMaxLen As Integer = fcnt * 5
        Dim tmpFig((figMaxLen - 5)) As Integer

        ' fcnt is at least 2 here, so the index fcnt - 2 is never negative.
        tmpFig(0) = syuFigInfo(fcnt - 2)

        For i As Integer = 1 To (figMaxLen - 5)
            tmpFig(i) = preFig(i)
        Next

        figSetMask.SetFigureData(tmpFig)   '' カラーマスクを作成
        FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, 2, tmpFig)
    End Sub

    ''' <summary>
    ''' A color picked in colorsetMaskMake becomes a new seed figure; the static mask is rebuilt
    ''' only when adding returned 0.
    ''' </summary>
    Private Sub colorsetMaskMake_ColorExtracted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles colorsetMaskMake.ColorExtracted
        Dim col(0) As Integer

        ' col starts with one element and is passed by reference so GetFigureColor can return a
        ' full figure array whose words 1 to 5 AddMaskSeedFigure reads.
        colorsetMaskMake.GetFigureColor(col)
        Dim errorCode As Integer = AddMaskSeedFigure(col)
        If errorCode = 0 Then
            Dim errorCode2 As Double = UnitDataN("MakeStaticMask")
        End If
        ' Updates the undo button from the new seed count and the settings group from the
        ' model-data check.
        FreeHandEnabled()

        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Shared by both figure controls. Entering edit mode returns to the color-seed layout;
    ''' entering draw mode switches imgMain to the mask sub-number, and only when flag is 0 to the
    ''' drawing layout.
    ''' </summary>
    Private Sub figsetColorArea_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetColorArea.ModeChanged, figSetMask.ModeChanged
        If e.Mode = FigEditMode.EditMode Then
            imgMain.subNo = GetSubNo(tcNormal.SelectedIndex)
            ' Values of flag other than 0 or 1 make the edit-mode event change only the sub-number
            ' and redraw.
            If flag = 0 Or flag = 1 Then
                DrawFigureFlag = False
                If flag = 1 Then
                    ' When editing began from btnMaskEdit (flag 1), the undo and settings state
                    ' are refreshed before the layout returns to mode 2, which also resets flag to
                    ' 0.
                    FreeHandEnabled()
                End If
                ChangeMaskEditMode(2)
            End If
        ElseIf e.Mode = FigEditMode.DrawMode AndAlso (flag = 0 Or flag = 1) Then
            ' DrawFigureFlag tells chkchoose_SelectedIndexChanged to use the plain mask sub-number
            ' instead of adding SUBNO_MASKFIGURE.
            DrawFigureFlag = True
            imgMain.subNo = GetMaskSubNo()
            If flag = 0 Then
                ChangeMaskEditMode(4)
            End If
        End If
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Runs for both radio buttons, so each switch fires it twice; the branch is chosen from
    ''' rdDynamicMask's current state, not from the sender.
    ''' </summary>
    Private Sub rdStaticMask_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdStaticMask.CheckedChanged, rdDynamicMask.CheckedChanged
        If rdDynamicMask.Checked Then 'ダイナミックにチェックがある場合
            UnitDataN("maskType") = 1
            ' Choosing dynamic drops any static unit selection and seed figures, and the combo box
            ' is synced to the stored -1.
            UnitDataN("StaticUnitNo") = -1
            ucbStaticMaskUnit.ItemNo = UnitDataN("StaticUnitNo")

            ClearMaskSeedFigure()
            ChangeMaskEditMode(1)
        Else
            UnitDataN("maskType") = 0
            UnitDataN("DynUnitNo") = -1
            ucbDynMaskUnit.ItemNo = UnitDataN("DynUnitNo")

            ' If neither static sub-option is checked, the layout is left unchanged.
            If rdAnyMask.Checked Then 'エニーマスク選択の場合
                UnitDataN("staticMaskType") = 0
                ChangeMaskEditMode(2)
            ElseIf rdImgMask.Checked Then
                UnitDataN("staticMaskType") = 1
                ChangeMaskEditMode(3)
            End If
        End If

        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Also runs for both radio buttons; switching to any-mask drops the static unit, while
    ''' switching to image mask rebuilds the image list and clears the seed figures.
    ''' </summary>
    Private Sub rdAnyMask_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdImgMask.CheckedChanged, rdAnyMask.CheckedChanged
        If rdAnyMask.Checked Then

            UnitDataN("staticMaskType") = 0
            UnitDataN("StaticUnitNo") = -1
            ucbStaticMaskUnit.ItemNo = UnitDataN("StaticUnitNo")

            ChangeMaskEditMode(2)
        Else

            UnitDataN("staticMaskType") = 1

            MakeStaticFigureList(UnitDataN("StaticUnitNo"), vscStaticImageNum)

            ClearMaskSeedFigure()
            ChangeMaskEditMode(3)
        End If

        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Clear前の状態に戻す（Undo)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>改訂</remarks>
    Private Sub btnMaskUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaskUndo.Click
        ' Removes only the last seed; afterwards the mask is cleared if no seeds remain, or
        ' rebuilt from the remaining ones.
        ReduceMaskSeedFigure(False) ''スタティックデータにカット
        Dim num As Integer = figSetMask.FigCount
        If num = 0 Then
            Dim ret As Double = UnitDataN("ClearMask")
        Else
            Dim ret As Double = UnitDataN("MakeStaticMask")
            lblMemoryError.Visible = False
        End If
        imgMain.Refresh()
    End Sub

    Private Sub btnMaskEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaskEdit.Click
        ' flag = 1 marks editing started from this button, so the later edit-mode event also
        ' refreshes the undo state.
        flag = 1
        ChangeMaskEditMode(5)
    End Sub

    Private Sub chkMaskReverse_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMaskReverse.CheckStateChanged
        ' The stored value is read before being overwritten, but the read result is not used.
        Dim ret As Double = UnitDataN("InvertMask")
        If chkMaskReverse.Checked = True Then
            UnitDataN("InvertMask") = 1
        Else
            UnitDataN("InvertMask") = 0
        End If
        imgMain.Refresh()
    End Sub

    Private Sub sliDilateErosion_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sliDilateErosion.ValueChanged
        ' Slider changes are stored and redrawn only while bInit is True; other changes to the
        ' slider are ignored here.
        If bInit = True Then
            UnitDataN("dilateErodeLevel") = sliDilateErosion.Measurement

            imgMain.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' マスクのリセット
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>改訂</remarks>
    Private Sub btnMaskClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaskClear.Click
        ' Clears the mask, empties the seed figures and drops the static unit, then hides any
        ' leftover memory-error label.
        Dim ret As Double = UnitDataN("ClearMask")
        ClearMaskSeedFigure()

        UnitDataN("StaticUnitNo") = -1
        ucbStaticMaskUnit.ItemNo = UnitDataN("StaticUnitNo")

        imgMain.Refresh()
        lblMemoryError.Visible = False
    End Sub

    Private Sub ucbDynMaskUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbDynMaskUnit.SelectedIndexChanged
        ' The list is rebuilt first, and then selection 0 clears the mask while any other
        ' selection checks the image format; a nonzero result shows the error label.
        MakeDynFigureList(UnitDataN("DynUnitNo"), vscDynImageNum)
        Dim ret As Double = -1
        If ucbDynMaskUnit.SelectedIndex = 0 Then
            ret = UnitDataN("ClearMask")
        Else
            ret = UnitDataN("GetImageFormate")
        End If
        ShowErrorMessage(ret, lblDynErrorMes)
        imgMain.Refresh()
    End Sub

    Private Sub ucbStaticMaskUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbStaticMaskUnit.SelectedIndexChanged
        'スタティックマスク枚数のValueの設定
        MakeStaticFigureList(UnitDataN("StaticUnitNo"), vscStaticImageNum)

        ' After the image list is rebuilt, the model-data check decides whether the mask-setting
        ' group is enabled and whether the static error label shows.
        RefreshMaskWindow()

        imgMain.Refresh()
    End Sub

    Private Sub vscDynImageNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscDynImageNum.ValueChanged
        ' The newly chosen dynamic image is stored before the format check, so the check runs
        ' against the new image.
        UnitDataN("DynImageNo") = vscDynImageNum.Value

        Dim ret1 As Double = UnitDataN("GetImageFormate")
        ShowErrorMessage(ret1, lblDynErrorMes)


        imgMain.Refresh()
    End Sub

    Private Sub vscStaticImageNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscStaticImageNum.ValueChanged
        ' The static image number is stored first, and CheckModelData then reports whether that
        ' image can be used.
        UnitDataN("StaticImageNo") = vscStaticImageNum.Value
        Dim ret1 As Double = UnitDataN("CheckModelData")

        ShowErrorMessage(ret1, lblStaticErrorMes)

        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' ダイナミックマスクのImageNo
    ''' </summary>
    ''' <param name="unitNo"></param>
    ''' <param name="figureValueSet"></param>
    ''' <remarks>
    ''' unitNo に存在する場合は図形数を表示
    ''' 図形数が設定されていた場合は図形数-1を表示,なかった場合は図形数-1を設定
    ''' 図形がない場合は0を表示,値を設定
    ''' unitNo がない場合は0を表示一度だけ値を設定
    ''' </remarks>
    Private Sub MakeDynFigureList(ByVal unitNo As Integer, _
                                  ByRef figureValueSet As ValueSetControl)

        'ビューの初期設定
        If unitNo = -1 Then
            ' SetUnitData returning -1 means the reset did not apply, so the control shows the
            ' value still stored instead of 0.
            If SetUnitData("DynImageNo", 0) = -1 Then
                figureValueSet.Value = UnitDataN("DynImageNo")
            Else
                figureValueSet.Value = 0
            End If
            figureValueSet.Enabled = False
            Exit Sub
        End If

        ' Example: a unit with 3 figures and a stored image number of 5 clamps to 2; if
        ' SetUnitData refuses, the control's range and value follow the stored number instead.
        Dim figCnt As Integer = GetUnitInfo(unitNo, UnitInfoKind.FigCnt)
        If figCnt > 0 Then
            If UnitDataN("DynImageNo") > figCnt - 1 Then
                If SetUnitData("DynImageNo", figCnt - 1) = -1 Then
                    figureValueSet.MaxValue = UnitDataN("DynImageNo")
                    figureValueSet.Value = UnitDataN("DynImageNo")
                Else
                    figureValueSet.MaxValue = figCnt - 1
                    figureValueSet.Value = figCnt - 1
                End If
            Else
                figureValueSet.MaxValue = figCnt - 1
                figureValueSet.Value = UnitDataN("DynImageNo")
            End If
            figureValueSet.Enabled = True
        Else
            ' A unit with no figures is dropped by storing -1, and the image number is reset as in
            ' the no-unit case.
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
    ''' スタティックマスクのImageNo
    ''' </summary>
    ''' <param name="unitNo"></param>
    ''' <param name="figureValueSet"></param>
    ''' <remarks>
    ''' unitNo に存在する場合は図形数を表示
    ''' 図形数が設定されていた場合は図形数-1を表示,なかった場合は図形数-1を設定
    ''' 図形がない場合は0を表示,値を設定
    ''' unitNo がない場合は0を表示一度だけ値を設定
    ''' </remarks>
    Private Sub MakeStaticFigureList(ByVal unitNo As Integer, _
                                     ByRef figureValueSet As ValueSetControl)

        ' With no static unit, the control and stored number are forced to 0 and the control is
        ' disabled.
        If unitNo = -1 Then
            figureValueSet.Value = 0
            UnitDataN("StaticImageNo") = 0
            figureValueSet.Enabled = False
            Exit Sub
        End If


        'ビューの設定
        Dim figCnt As Integer = GetUnitInfo(unitNo, UnitInfoKind.FigCnt)
        If figCnt > 0 Then
            figureValueSet.MaxValue = figCnt - 1

            If UnitDataN("StaticImageNo") > figCnt - 1 Then

                figureValueSet.Value = figCnt - 1
                UnitDataN("StaticImageNo") = figCnt - 1
            Else
                figureValueSet.Value = UnitDataN("StaticImageNo")

            End If
            figureValueSet.Enabled = True
        Else
            ' A unit without figures is treated like no unit: unit -1, image number 0, control
            ' disabled.
            UnitDataN("StaticUnitNo") = -1
            figureValueSet.Value = 0
            UnitDataN("StaticImageNo") = 0

            figureValueSet.Enabled = False
        End If

    End Sub
#End Region

#Region "エリア分類"
    ''' <summary>
    ''' エリア分類カメラソートマスクの表示の設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>改訂</remarks>
    Private Sub chkchoose_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkchoose.SelectedIndexChanged

        ' While _updateFlag is 1 the selection is not written back and the sub-number is left
        ' alone, but the image still redraws.
        If _updateFlag <> 1 Then
            UnitDataN("ChkChoose") = chkchoose.SelectedIndex      'ユニットデータ設定

            If chkchoose.SelectedIndex = 1 Then
                ' Selection 1 disables the extract-image check box; any other selection enables
                ' it.
                chkExtractImg.Enabled = False
            Else
                chkExtractImg.Enabled = True
            End If
            If DrawFigureFlag = True Then
                imgMain.subNo = GetMaskSubNo()
            Else
                ' Outside figure-drawing mode the display adds SUBNO_MASKFIGURE to the mask
                ' sub-number, as the other mask handlers do.
                imgMain.subNo = GetMaskSubNo() + SUBNO_MASKFIGURE
            End If
        End If
        imgMain.Refresh()
    End Sub

#End Region

#Region "フリーハンドマスク編集関連"

#Region "マウス操作処理"
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseDown
        ' Pressing starts a stroke and paints the first point; MouseMove paints only while
        ' DrawFlag stays True.
        DrawFlag = True
        Call setMaskDragedPoint(e.X, e.Y)
    End Sub

    Private Sub imgMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseMove
        Call setMaskDragedPoint(e.X, e.Y)
    End Sub

    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        DrawFlag = False
        ' After each stroke, a stored modelMemoryError of -1 shows the memory-error label.
        If UnitDataN("modelMemoryError") = -1 Then
            lblMemoryError.Visible = True
        End If
    End Sub

    Private Sub setMaskDragedPoint(ByVal X As Double, ByVal Y As Double)
        Dim figCnt As Double
        ' Points on or outside the image edge (0 and the size are excluded) end the stroke by
        ' clearing DrawFlag, so dragging back in does not resume painting until the next press.
        If DrawFlag = True And X < imgMain.Size.Width And Y < imgMain.Size.Height And X > 0 And Y > 0 Then
            ' Painting happens only in freehand mode 6, where the freehand panel is the visible
            ' one.
            If pnlFreeHandEdit.Visible = True Then
                ' The control position is turned into a point by imgMain.GetLawPoint before being
                ' stored as paintX and paintY.
                Dim lawPoint As Point = imgMain.GetLawPoint(X, Y)
                UnitDataN("paintSize") = ValSetFreeHandEdit.Value
                If rdoFreeHandEditOR.Checked = True Then
                    ' OR mode paints 255 and the other mode paints 0 into the mask, with a brush
                    ' size taken from ValSetFreeHandEdit.
                    UnitDataN("paintVal") = 255
                Else
                    UnitDataN("paintVal") = 0
                End If
                UnitDataN("paintX") = lawPoint.X
                UnitDataN("paintY") = lawPoint.Y
                ' The paint settings must be stored before EditStaticMask is read, since that read
                ' applies them; its result is not used.
                figCnt = UnitDataN("EditStaticMask")
                imgMain.Refresh()
            End If
        Else
            DrawFlag = False
        End If
    End Sub


#End Region

    Private Sub btnFreeHandEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreeHandEdit.Click
        ' Shows only the freehand panel and switches imgMain to the freehand sub-number so strokes
        ' are visible.
        ChangeMaskEditMode(6)
        imgMain.subNo = 50514 ' マスクフリーハンド編集(50514)
        imgMain.Refresh()
    End Sub

    Private Sub btnFreeHandEditFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreeHandEditFinish.Click

        ' Returns to the layout that matches the stored static mask type: 0 gives any-mask mode 2,
        ' anything else image-mask mode 3.
        If UnitDataN("staticMaskType") = 0 Then
            ChangeMaskEditMode(2)
        Else
            ChangeMaskEditMode(3)
        End If

        imgMain.subNo = GetMaskSubNo() + SUBNO_MASKFIGURE
        imgMain.Refresh()
    End Sub
#End Region
    ''' <summary>
    ''' マスク設定窓の表示・非表示、メイン画像へのマスク表示処理をする
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    '''      ユニットデータにマスクの設定があれば、マスクを設定する
    ''' </remarks>
    Private Sub chkMaskSet_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMaskSet.CheckStateChanged
        ' Unchecking drops seeds and hides all mask options; checking reloads every option from
        ' the unit data through RefreshMask.
        If chkMaskSet.Checked = False Then
            imgMain.subNo = 50256         ' フリー(50256)
            ClearMaskSeedFigure()
            ChangeMaskEditMode(0)
        Else
            imgMain.subNo = GetMaskSubNo() + SUBNO_MASKFIGURE
            imgMain.Refresh()
            RefreshMask()

            ' The unit combo boxes are synced to the stored unit numbers after RefreshMask, whose
            ' radio handlers may have reset one of them to -1.
            ucbDynMaskUnit.ItemNo = UnitDataN("DynUnitNo")
            ucbStaticMaskUnit.ItemNo = UnitDataN("StaticUnitNo")
        End If
    End Sub

    ''' <summary>
    ''' Setting the radio buttons here raises their CheckedChanged handlers (only on real changes),
    ''' which write unit data and change the layout; ChangeMaskEditMode(code) at the end sets the
    ''' final layout from the values read at the start.
    ''' </summary>
    Private Sub RefreshMask()

        Dim isMask As Double = UnitDataN("isMask")
        Dim maskTtype As Double = UnitDataN("maskType")
        Dim staticMaskType As Double = UnitDataN("staticMaskType")

        Dim code As Integer = -1
        If isMask = 0 Then
            chkMaskSet.Checked = False
            code = 0
        Else
            chkMaskSet.Checked = True
            If maskTtype = 0 Then
                ' rdStaticMask is checked before the sub-option, so its handler first sees the old
                ' sub-option state; checking rdAnyMask or rdImgMask then runs the sub-option
                ' handler.
                rdStaticMask.Checked = True
                If staticMaskType = 0 Then
                    rdAnyMask.Checked = True
                    code = 2
                Else
                    rdImgMask.Checked = True
                    code = 3
                End If
            Else
                rdDynamicMask.Checked = True
                Dim ret As Double = -1
                ' The dynamic case runs the same format check as
                ' ucbDynMaskUnit_SelectedIndexChanged so the error label matches the restored
                ' unit.
                If ucbDynMaskUnit.SelectedIndex = 0 Then
                    ret = UnitDataN("ClearMask")
                Else
                    ret = UnitDataN("GetImageFormate")
                End If
                ShowErrorMessage(ret, lblDynErrorMes)
                code = 1
            End If
        End If

        ChangeMaskEditMode(code)
        FreeHandEnabled()
    End Sub

    ''' <summary>
    ''' The flag parameter holds a result code and hides the form's flag field inside this method.
    ''' Nonzero shows the mask error in the given label and hides the memory-error label; zero hides
    ''' it and leaves the memory-error label to MemoryErrorDisp.
    ''' </summary>
    Private Sub ShowErrorMessage(ByVal flag As Double, ByRef errorMessageLable1 As LabelEx)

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

    Private Sub RefreshMaskWindow()
        Dim ret1 As Double = -1

        ret1 = UnitDataN("CheckModelData")
        ' Only a result of 0 enables the mask-setting group; the same result decides the static
        ' error label.
        If ret1 = 0 Then
            grpMaskSetting.Enabled = True
        Else
            grpMaskSetting.Enabled = False
        End If
        ShowErrorMessage(ret1, lblStaticErrorMes)

    End Sub

    Private Sub FreeHandEnabled()
        Dim figCnt As Integer = figSetMask.FigCount

        ' Undo is possible only while at least one seed figure exists.
        If figCnt > 0 Then
            btnMaskUndo.Enabled = True
        Else
            btnMaskUndo.Enabled = False
        End If

        RefreshMaskWindow()

    End Sub

    Private Sub chkExtractImg_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExtractImg.CheckStateChanged
        ' chkExtractImage is kept in step with this check box, and the sub-number is changed only
        ' on the mask tab.
        chkExtractImage.Checked = chkExtractImg.Checked
        If Me.tcNormal.SelectedIndex = 3 Then
            imgMain.subNo = GetMaskSubNo() + SUBNO_MASKFIGURE
        End If
        imgMain.Refresh()
    End Sub

#Region "ソート条件"
    Private Sub cmbSortCondition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSortCondition.SelectedIndexChanged
        Dim brightnessKind As Integer
        If rdoAscend.Checked Then
            brightnessKind = 0
        Else
            brightnessKind = 1
        End If
        ' Encodes the sort condition as combo index times 2 plus 0 for ascending or 1 otherwise:
        ' index 2, descending gives 5.
        UnitDataN("sortCondition") = cmbSortCondition.SelectedIndex * 2 + brightnessKind
    End Sub

    Private Sub rdoAscend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAscend.CheckedChanged
        If rdoAscend.Checked Then
            ' Same encoding as cmbSortCondition_SelectedIndexChanged, so either control leaves the
            ' same stored value.
            UnitDataN("sortCondition") = cmbSortCondition.SelectedIndex * 2
        Else
            UnitDataN("sortCondition") = cmbSortCondition.SelectedIndex * 2 + 1
        End If
    End Sub
#End Region
End Class
