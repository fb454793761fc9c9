' Handles the measurement and mask-editing part of NormalForm: it copies measured and reference
' values from UnitDataN into labels and the reference color control, and switches among mask
' editing layouts through ChangeMaskEditMode. Mask seed figures live in figSetMask as one header
' element followed by five elements per figure, up to eight figures; ClearMaskSeedFigure,
' AddMaskSeedFigure and ReduceMaskSeedFigure each write the new array to figSetMask and then to
' figure slot 3 of unitNo with SetUnitFigure. Handlers store user choices in UnitDataN and then
' read keys such as MakeStaticMask, ClearMask or GetImageFormate, passing some results to
' ShowErrorMessage. The shared fields flag and DrawFigureFlag tie the figure-edit ModeChanged
' events to the mode switches and to the sub-image chosen for imgMain, while DrawFlag tracks a
' mouse drag for free-hand painting. Many handlers end with imgMain.Refresh so the display
' reflects the updated unit data.
Option Explicit On
Option Strict On

''' ************************************************* ''' 
'''   クラス機能：カラーデータユーザコントロール      '''
'''   処理説明  ：測定に関するプロパティ処理を行う   '''
'''   備考      ：                                   '''
''' ************************************************* '''
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase
Imports System.Math
Imports FZ_FormBase
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''*********************************************************************   
    ''' <summary>
    ''' 登録図形とユニット図形の一致確認
    ''' </summary>
    ''' <param name="figureNo">図形番号</param>
    ''' <remarks></remarks>
    '''*********************************************************************   
    Private Sub CheckModelRegister(ByVal figureNo As Integer)
        Dim isSame As Boolean
        Dim unitFig As Integer()
        Dim dispFig(0) As Integer
        ' The figure currently shown in figsetAria is read into dispFig and compared with the
        ' figure stored in the unit for figureNo.
        figsetAria.GetFigureData(dispFig)
        unitFig = New Integer(0) {}
        Dim unitSize, dispSize, figKind As Integer
        GetUnitFigure(figureNo, figKind, unitFig)
        isSame = True
        ' Only the low 16 bits of the first element are compared as the size; if the sizes differ,
        ' no element-by-element comparison is done.
        dispSize = dispFig(0) And 65535
        unitSize = unitFig(0) And 65535
        If dispSize = unitSize Then
            ' Compares Ceiling(size / 4) leading elements; for example a size of 10 gives
            ' Ceiling(2.5) = 3, so elements 0 to 2 are checked and the first mismatch stops the
            ' loop.
            Dim count As Integer = CInt(Ceiling(unitSize / 4.0))
            For i As Integer = 0 To count - 1
                If dispFig(i) <> unitFig(i) Then
                    isSame = False
                    Exit For
                End If
            Next
        Else
            isSame = False
        End If
        ' On a mismatch, figsetAria is overwritten with the unit's figure and kind, so the unit
        ' data wins; figure numbers other than 0 and 2 get no correction and no message.
        If Not isSame Then
            If figureNo = 0 Then
                figsetAria.FigureKind = figKind
                figsetAria.SetFigureData(unitFig)
                MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            ElseIf figureNo = 2 Then
                ' For figure 2 the unit figure is fetched again before it is applied, and the mask
                ' seed figures are also cleared, which resets slot 3 and disables undo and the
                ' mask setting group.
                GetUnitFigure(figureNo, figKind, unitFig)
                figsetAria.FigureKind = figKind
                figsetAria.SetFigureData(unitFig)
                ClearMaskSeedFigure()
                MessageDialog.Show(GetText("MsgMaskError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        End If
    End Sub

    '''*********************************************************************   
    ''' <summary>
    ''' 基準色取得処理
    ''' </summary>
    '''*********************************************************************   
    Private Sub btnReference_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReference.Click
        ' Clears the autoReference setting before the stored reference color is loaded into
        ' colsetReference.
        UnitDataN("autoReference") = 0
        ' DataType is set to 4 only while the three channels are written and is set back to 1
        ' afterwards.
        colsetReference.DataType = CType(4, DATATYPE)
        ' The G, B and R writes are bracketed by StopChangeEvent True and False, so the flag must
        ' be reset at the end or the control would stay in the suppressed state.
        colsetReference.StopChangeEvent = True
        With colsetReference
            .G = CInt(UnitDataN("referenceG"))
            .B = CInt(UnitDataN("referenceB"))
            .R = CInt(UnitDataN("referenceR"))
        End With
        colsetReference.StopChangeEvent = False
        colsetReference.DataType = CType(1, DATATYPE)
    End Sub

    '''*********************************************************************   
    ''' <summary>
    ''' 測定処理
    ''' </summary>
    '''*********************************************************************   
    Private Sub btnMeassure_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMeassureMono.Click, btnMeassure.Click
        ' Shared by the mono and color measure buttons; both clear autoMeasure and refresh all
        ' seven result labels the same way.
        UnitDataN("autoMeasure") = 0
        ' Each value is formatted to four decimal places, so 1.23456 shows as "1.2346"; the
        ' label-to-key pairing is kept exactly as written, for example lblAverage shows
        ' "difference".
        lblAverage.Text = Format(UnitDataN("difference"), "0.0000")
        lblColorVal.Text = Format(UnitDataN("deviation"), "0.0000")
        lblDiffAve.Text = Format(UnitDataN("monoAverage"), "0.0000")
        lblDiffDev.Text = Format(UnitDataN("monoDeviation"), "0.0000")
        lblJudgeNumH.Text = Format(UnitDataN("averageH"), "0.0000")
        lblJudgeNumS.Text = Format(UnitDataN("averageS"), "0.0000")
        lblJudgeNumV.Text = Format(UnitDataN("averageV"), "0.0000")
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Mirrors the check box state straight into ColorExtractControl1.AutoSetting on every change.
    ''' </summary>
    Private Sub chkAutomatic_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAutomatic.CheckStateChanged
        ColorExtractControl1.AutoSetting = chkAutomatic.Checked
    End Sub

    '''*********************************************************************   
    ''' <summary>
    ''' マスク編集モード切替処理
    ''' </summary>
    ''' <param name="mode">編集モード</param>
    '''*********************************************************************   
    Private Sub ChangeMaskEditMode(ByVal mode As Integer)
        ' Nothing happens unless tab page 1 of tcNormal is selected, so a caller on another tab
        ' leaves the layout as it is.
        If tcNormal.SelectedIndex = 1 Then
            ' Mode 1 shows the dynamic mask group, 2 the manual figure setting, 3 the image-based
            ' static mask, 4 figure drawing on the image, 5 seed figure editing in figSetMask, and
            ' 6 the free-hand panel; each case sets the visibility of every group it touches.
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
                    figsetAria.Visible = False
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
                    figsetAria.Visible = False
                    figSetMask.Visible = False
                    btnMaskClear.Visible = False
                    ' Rebuilds the dynamic image number control from the stored DynUnitNo so its
                    ' range matches the selected unit.
                    MakeDynFigureList(CInt(UnitDataN("DynUnitNo")), vscDynImageNum)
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
                    ' figsetAria is reparented into grpManualSet here, while mode 4 moves it onto
                    ' tab page 1; the location, FigureMax and DataIdent settings are repeated in
                    ' both places because the same control is reused.
                    grpManualSet.Controls.Add(figsetAria)
                    figsetAria.Location = New Point(3, 25)
                    figsetAria.FigureMax = 1
                    ' DataIdentNum_Figure is only assigned when it differs from 2, avoiding a
                    ' redundant write to the control.
                    If figsetAria.DataIdentNum_Figure <> 2 Then
                        figsetAria.DataIdentNum_Figure = 2
                    End If
                    figsetAria.DataIdent = "MaskSetting"
                    figsetAria.DeleteDisable = True
                    figsetAria.OrNotEnabled = False
                    ' With ImageWindow cleared in this mode, figsetAria is not attached to
                    ' imgMain; mode 4 attaches it again.
                    figsetAria.ImageWindow = Nothing
                    grpStaticImgMask.Visible = False
                    grpMaskSetting.Location = New Point(13, 330)
                    grpMaskSetting.Visible = True
                    pnlFreeHandEdit.Visible = False
                    figsetAria.Visible = True
                    figSetMask.Visible = False
                    ' flag 0 marks that figsetAria is being edited; figsetAria_ModeChanged uses it
                    ' to return to mode 4 or mode 2.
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
                    ' The static group is shorter here than in mode 2 (155 against 250), so
                    ' grpMaskSetting and btnMaskClear are placed higher to follow it.
                    grpStaticMask.Height = 155
                    grpManualSet.Visible = False
                    grpStaticImgMask.Visible = True
                    figsetAria.Visible = False
                    figSetMask.Visible = False
                    grpMaskSetting.Visible = True
                    grpMaskSetting.Location = New Point(13, 240)
                    pnlFreeHandEdit.Visible = False
                    btnMaskClear.Visible = True
                    btnMaskClear.Location = New Point(260, 425)
                    ' Rebuilds the static image number control from the stored StaticUnitNo.
                    MakeStaticFigureList(CInt(UnitDataN("StaticUnitNo")), vscStaticImageNum)
                Case 4
                    grpMask.Visible = False
                    grpDynMask.Visible = False
                    colorsetMaskMake.Visible = False
                    grpShowSet.Visible = True
                    grpStaticMask.Visible = False
                    grpMaskSetting.Visible = False
                    pnlFreeHandEdit.Visible = False
                    figSetMask.Visible = False
                    tcNormal.TabPages(1).Controls.Add(figsetAria)
                    figsetAria.Location = New Point(13, 15)
                    figsetAria.FigureMax = 1
                    If figsetAria.DataIdentNum_Figure <> 2 Then
                        figsetAria.DataIdentNum_Figure = 2
                    End If
                    figsetAria.DataIdent = "MaskSetting"
                    figsetAria.DeleteDisable = True
                    figsetAria.OrNotEnabled = False
                    btnMaskClear.Visible = False
                    ' Attaching imgMain lets the figure be drawn on the main image in this mode.
                    figsetAria.ImageWindow = imgMain
                Case 5
                    grpMask.Visible = False
                    grpDynMask.Visible = False
                    colorsetMaskMake.Visible = False
                    grpShowSet.Visible = True
                    grpStaticMask.Visible = False
                    grpMaskSetting.Visible = False
                    pnlFreeHandEdit.Visible = False
                    figsetAria.Visible = False
                    figSetMask.Visible = True
                    btnMaskClear.Visible = False
                    ' Switches figSetMask into its edit state; btnMaskEdit_Click sets flag to 1
                    ' before requesting this mode.
                    figSetMask.SwitchEditMode()
                Case 6
                    grpMask.Visible = False
                    grpDynMask.Visible = False
                    colorsetMaskMake.Visible = False
                    grpShowSet.Visible = False
                    grpStaticMask.Visible = False
                    grpMaskSetting.Visible = False
                    pnlFreeHandEdit.Visible = True
                    figsetAria.Visible = False
                    figSetMask.Visible = False
                    btnMaskClear.Visible = False
            End Select
        End If
    End Sub

    '''*********************************************************************   
    ''' <summary>
    ''' マスク種図形クリア処理
    ''' </summary>
    '''*********************************************************************   
    Private Sub ClearMaskSeedFigure()
        ' A seven-element array with element 0 set to 0 is written to both figSetMask and unit
        ' figure slot 3, so the two stay in step.
        Dim clearFig(6) As Integer
        clearFig(0) = 0
        figSetMask.SetFigureData(clearFig)
        FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, 3, clearFig)
        ' With no seed figures there is nothing to undo, so undo and the mask setting group are
        ' disabled.
        btnMaskUndo.Enabled = False
        grpMaskSetting.Enabled = False
    End Sub

    '''*********************************************************************   
    ''' <summary>
    ''' マスク種図形追加処理
    ''' </summary>
    ''' <param name="fig">追加する図形データ</param>
    '''*********************************************************************   
    Private Function AddMaskSeedFigure(ByRef fig As Integer()) As Integer
        Dim lastIdx As Integer
        ' figCount of 8 is the limit: the function returns 0 without adding, and the eight-entry
        ' header table has no entry for a ninth figure.
        Dim figCount As Integer = figSetMask.FigCount
        If figCount = 8 Then
            Return 0
        End If
        ' The first figure cannot be added while rdDeleteNOT is checked; an error dialog is shown
        ' and -1 is returned, which keeps the caller from reading MakeStaticMask.
        If figCount = 0 AndAlso rdDeleteNOT.Checked Then
            MessageDialog.Show(GetText("ErrorMessageMask"), GetText("ErrorTitle"))
            Return -1
        End If
        Dim curFig As Integer()
        Dim headers(8) As Integer
        ' headers(k) is the header used when the array holds k + 1 figures; ReduceMaskSeedFigure
        ' indexes the same table with count - 2.
        headers(0) = 65560
        headers(1) = 131116
        headers(2) = 196672
        headers(3) = 262228
        headers(4) = 327784
        headers(5) = 393340
        headers(6) = 458896
        headers(7) = 524452
        curFig = New Integer(0) {}
        figSetMask.GetFigureData(curFig)
        ' Element 0 is the header and each figure takes five elements, so with 2 figures lastIdx
        ' is 11, newFig has indices 0 to 15, elements 1 to 10 are copied and the new figure fills
        ' 11 to 15.
        lastIdx = figCount * 5 + 1
        Dim newFig(lastIdx + 4) As Integer
        newFig(0) = headers(figCount)
        For i As Integer = 1 To lastIdx - 1
            newFig(i) = curFig(i)
        Next
        If rdDeleteNOT.Checked Then
            ' When rdDeleteNOT is checked the first data element of the new figure is stored with
            ' 65536 added; otherwise it is copied unchanged.
            newFig(lastIdx) = fig(1) + 65536
        Else
            newFig(lastIdx) = fig(1)
        End If
        ' Elements 1 to 5 of the incoming fig are used, so the caller must supply at least six
        ' elements.
        newFig(lastIdx + 1) = fig(2)
        newFig(lastIdx + 2) = fig(3)
        newFig(lastIdx + 3) = fig(4)
        newFig(lastIdx + 4) = fig(5)
        figSetMask.SetFigureData(newFig)
        ' The updated array is written to the control and to unit figure slot 3 so both hold the
        ' same figures.
        FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, 3, newFig)
        Return 0
    End Function

    '''*********************************************************************   
    ''' <summary>
    ''' マスク種図形削除処理
    ''' </summary>
    ''' <param name="allFlg">全削除フラグ</param>
    '''*********************************************************************   
    Private Sub ReduceMaskSeedFigure(ByVal allFlg As Boolean)
        ' figSetMask is set to figure slot 3 before its figure count is read.
        figSetMask.DataIdentNum_Figure = 3
        Dim lastIdx As Integer
        Dim figCount As Integer = figSetMask.FigCount
        If figCount = 0 Then
            Exit Sub
        End If
        Dim curFig As Integer(), headers As Integer(), newFig As Integer()
        ' Removing the only figure, or every figure when allFlg is set, is done by
        ' ClearMaskSeedFigure instead of rebuilding the array.
        If figCount = 1 Or allFlg Then
            Dim ret As Double = UnitDataN("ClearMask")
            ClearMaskSeedFigure()
            Exit Sub
        End If
        headers = New Integer(8) {}
        headers(0) = 65560
        headers(1) = 131116
        headers(2) = 196672
        headers(3) = 262228
        headers(4) = 327784
        headers(5) = 393340
        headers(6) = 458896
        headers(7) = 524452
        curFig = New Integer(0) {}
        figSetMask.GetFigureData(curFig)
        ' Drops the last five elements: with 3 figures lastIdx is 15, newFig has indices 0 to 10,
        ' elements 1 to 10 are copied and headers(1), the two-figure header, is written to element
        ' 0.
        lastIdx = figCount * 5
        newFig = New Integer(lastIdx - 5) {}
        newFig(0) = headers(figCount - 2)
        For i As Integer = 1 To lastIdx - 5
            newFig(i) = curFig(i)
        Next
        figSetMask.SetFigureData(newFig)
        ' The shortened array is written to the control and to unit figure slot 3 so both agree.
        FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, 3, newFig)
    End Sub

    ''' <summary>
    ''' Runs when a color is extracted: the color figure is added as a new seed figure and the
    ''' static mask is rebuilt only when AddMaskSeedFigure returns 0.
    ''' </summary>
    Private Sub colorsetMaskMake_ColorExtracted(ByVal sender As Object, ByVal e As EventArgs) Handles colorsetMaskMake.ColorExtracted
        Dim colorFig(0) As Integer
        colorsetMaskMake.GetFigureColor(colorFig)
        Dim ret As Integer = AddMaskSeedFigure(colorFig)
        If ret = 0 Then
            Dim result As Double = UnitDataN("MakeStaticMask")
        End If
        ' FreeHandEnabled and the refresh run whether or not the figure was added.
        FreeHandEnabled()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Shared by figsetAria and figSetMask; flag tells which is in use, 0 after mode 2 and 1 after
    ''' btnMaskEdit.
    ''' </summary>
    Private Sub figsetAria_ModeChanged(ByVal sender As Object, ByVal e As FigEditModeEventArgs) Handles figsetAria.ModeChanged, figSetMask.ModeChanged
        ' For mode value 0 the sub-image is chosen by tab and chkchoose, using the _MASKFIG
        ' variants on tab 1, so the mask figure is overlaid.
        If e.Mode = CType(0, FigEditMode) Then
            If tcNormal.SelectedIndex = 0 Then
                imgMain.subNo = SUBNO_MASKIMG
            ElseIf tcNormal.SelectedIndex = 1 Then
                If chkchoose.SelectedIndex = 0 Then
                    imgMain.subNo = SUBNO_COMMON_MASKFIG
                ElseIf chkchoose.SelectedIndex = 1 Then
                    imgMain.subNo = SUBNO_MASKTWOVALUEIMG_MASKFIG
                ElseIf chkchoose.SelectedIndex = 2 Then
                    imgMain.subNo = SUBNO_MASKIMG_MASKFIG
                End If
            End If
            ' Clearing DrawFigureFlag makes chkchoose_SelectedIndexChanged pick the _MASKFIG
            ' sub-images; the layout returns to mode 2, and for flag 1 FreeHandEnabled is also
            ' called.
            If flag = 0 Or flag = 1 Then
                DrawFigureFlag = False
                If flag = 1 Then
                    FreeHandEnabled()
                End If
                ChangeMaskEditMode(2)
            End If
        ElseIf e.Mode = CType(1, FigEditMode) AndAlso (flag = 0 Or flag = 1) Then
            DrawFigureFlag = True
            If chkchoose.SelectedIndex = 0 Then
                imgMain.subNo = SUBNO_COMMON
            ElseIf chkchoose.SelectedIndex = 1 Then
                imgMain.subNo = SUBNO_MASKTWOVALUEIMG
            ElseIf chkchoose.SelectedIndex = 2 Then
                imgMain.subNo = SUBNO_MASKIMG
            End If
            If flag = 0 Then
                ChangeMaskEditMode(4)
            End If
        End If
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Shared by both radio buttons; because a radio switch raises CheckedChanged on the button
    ''' losing the check and on the one gaining it, this runs once for each.
    ''' </summary>
    Private Sub rdStaticMask_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdStaticMask.CheckedChanged, rdDynamicMask.CheckedChanged
        If rdDynamicMask.Checked Then
            UnitDataN("maskType") = 1
            ' Choosing the dynamic mask resets the static unit to -1, syncs its combo box and
            ' clears the seed figures before mode 1 is shown.
            UnitDataN("StaticUnitNo") = -1
            ucbStaticMaskUnit.ItemNo = CInt(UnitDataN("StaticUnitNo"))
            ClearMaskSeedFigure()
            ChangeMaskEditMode(1)
        Else
            UnitDataN("maskType") = 0
            ' Choosing the static mask resets the dynamic unit to -1; the static submode then
            ' follows rdAnyMask or rdImgMask, and if neither is checked the layout is left
            ' unchanged.
            UnitDataN("DynUnitNo") = -1
            ucbDynMaskUnit.ItemNo = CInt(UnitDataN("DynUnitNo"))
            If rdAnyMask.Checked Then
                UnitDataN("staticMaskType") = 0
                ChangeMaskEditMode(2)
            ElseIf rdImgMask.Checked Then
                UnitDataN("staticMaskType") = 1
                ChangeMaskEditMode(3)
            End If
        End If
        imgMain.Refresh()
    End Sub

    Private Sub rdAnyMask_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdImgMask.CheckedChanged, rdAnyMask.CheckedChanged
        ' The any-shape option resets the static unit to -1 and shows the manual figure layout.
        If rdAnyMask.Checked Then
            UnitDataN("staticMaskType") = 0
            UnitDataN("StaticUnitNo") = -1
            ucbStaticMaskUnit.ItemNo = CInt(UnitDataN("StaticUnitNo"))
            ChangeMaskEditMode(2)
        Else
            UnitDataN("staticMaskType") = 1
            ' The image option rebuilds the image number list from the stored static unit and
            ' clears the seed figures before showing mode 3.
            MakeStaticFigureList(CInt(UnitDataN("StaticUnitNo")), vscStaticImageNum)
            ClearMaskSeedFigure()
            ChangeMaskEditMode(3)
        End If
        imgMain.Refresh()
    End Sub

    Private Sub btnMaskUndo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMaskUndo.Click
        ' After removing the last figure, the mask is cleared if none remain; otherwise it is
        ' rebuilt from the remaining figures through MakeStaticMask.
        ReduceMaskSeedFigure(False)
        Dim figCount As Integer = figSetMask.FigCount
        If figCount = 0 Then
            Dim ret As Double = UnitDataN("ClearMask")
            lblMemoryError.Visible = False
        Else
            Dim ret As Double = UnitDataN("MakeStaticMask")
        End If
        imgMain.Refresh()
    End Sub

    Private Sub btnMaskEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMaskEdit.Click
        ' flag 1 makes figsetAria_ModeChanged call FreeHandEnabled and return to mode 2 when
        ' editing ends, and keeps it from switching to mode 4.
        flag = 1
        ChangeMaskEditMode(5)
    End Sub

    Private Sub chkMaskReverse_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkMaskReverse.CheckStateChanged
        Dim ret As Double = UnitDataN("InvertMask")
        ' Writes 1 to InvertMask when checked and 0 when unchecked.
        If chkMaskReverse.Checked Then
            UnitDataN("InvertMask") = 1
        Else
            UnitDataN("InvertMask") = 0
        End If
        imgMain.Refresh()
    End Sub

    Private Sub sliDilateErosion_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sliDilateErosion.ValueChanged
        ' While bInit is False, slider changes return early, so dilateErodeLevel is not written.
        If Not bInit Then
            Exit Sub
        End If
        UnitDataN("dilateErodeLevel") = sliDilateErosion.Measurement
        imgMain.Refresh()
    End Sub

    Private Sub btnMaskClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMaskClear.Click
        ' Clears the mask, the seed figures and the static unit selection, syncs the combo box to
        ' -1, and hides the memory error label.
        Dim ret As Double = UnitDataN("ClearMask")
        ClearMaskSeedFigure()
        UnitDataN("StaticUnitNo") = -1
        ucbStaticMaskUnit.ItemNo = CInt(UnitDataN("StaticUnitNo"))
        imgMain.Refresh()
        lblMemoryError.Visible = False
    End Sub

    Private Sub ucbDynMaskUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ucbDynMaskUnit.SelectedIndexChanged
        Dim ret As Double
        ' The list is rebuilt from the DynUnitNo already stored in UnitDataN, not from the combo
        ' box index.
        MakeDynFigureList(CInt(UnitDataN("DynUnitNo")), vscDynImageNum)
        ret = -1
        ' Index 0 clears the mask; any other index reads GetImageFormate, and the result is shown
        ' through ShowErrorMessage in lblDynErrorMes.
        If ucbDynMaskUnit.SelectedIndex = 0 Then
            ret = UnitDataN("ClearMask")
        Else
            ret = UnitDataN("GetImageFormate")
        End If
        ShowErrorMessage(ret, lblDynErrorMes)
        imgMain.Refresh()
    End Sub

    Private Sub ucbStaticMaskUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ucbStaticMaskUnit.SelectedIndexChanged
        MakeStaticFigureList(CInt(UnitDataN("StaticUnitNo")), vscStaticImageNum)
        ' Rebuilds the static image range from the stored StaticUnitNo before refreshing the mask
        ' window.
        RefreshMaskWindow()
        imgMain.Refresh()
    End Sub

    Private Sub vscDynImageNum_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles vscDynImageNum.ValueChanged
        ' Stores the chosen dynamic image number, then reads GetImageFormate and reports the
        ' result in lblDynErrorMes.
        UnitDataN("DynImageNo") = vscDynImageNum.Value
        Dim ret As Double = UnitDataN("GetImageFormate")
        ShowErrorMessage(ret, lblDynErrorMes)
        imgMain.Refresh()
    End Sub

    Private Sub vscStaticImageNum_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles vscStaticImageNum.ValueChanged
        ' Stores the chosen static image number, then reads CheckModelData and reports the result
        ' in lblStaticErrorMes.
        UnitDataN("StaticImageNo") = vscStaticImageNum.Value
        Dim ret As Double = UnitDataN("CheckModelData")
        ShowErrorMessage(ret, lblStaticErrorMes)
        imgMain.Refresh()
    End Sub

    '''*********************************************************************   
    ''' <summary>
    ''' 動的マスク画像番号リスト作成
    ''' </summary>
    ''' <param name="unitNo">参照ユニット番号</param>
    ''' <param name="figureValueSet">画像番号設定コントロール</param>
    '''*********************************************************************   
    Private Sub MakeDynFigureList(ByVal unitNo As Integer, ByRef figureValueSet As ValueSetControl)
        ' A unit of -1 means none is selected; the stored image number is set to 0, and if
        ' SetUnitData returns -1 the control shows whatever UnitDataN still holds instead of 0.
        If unitNo = -1 Then
            If SetUnitData("DynImageNo", 0) = -1 Then
                figureValueSet.Value = UnitDataN("DynImageNo")
            Else
                figureValueSet.Value = 0
            End If
            figureValueSet.Enabled = False
            Exit Sub
        End If
        ' The unit is asked for its image count; a count of 0 or less is treated like no unit and
        ' also resets DynUnitNo to -1.
        Dim imageCount As Integer = FZ_FormBase.FZ_FormBase.GetUnitInfo(unitNo, CType(6, FZ_FormBase.FZ_FormBase.UnitInfoKind))
        If imageCount > 0 Then
            ' An out-of-range stored number is clamped: with 3 images and a stored 5, DynImageNo
            ' is set to 2 and the control gets MaxValue 2 and Value 2, unless SetUnitData returns
            ' -1, in which case both take the stored value.
            If UnitDataN("DynImageNo") > imageCount - 1 Then
                If SetUnitData("DynImageNo", imageCount - 1) = -1 Then
                    figureValueSet.MaxValue = UnitDataN("DynImageNo")
                    figureValueSet.Value = UnitDataN("DynImageNo")
                Else
                    figureValueSet.MaxValue = imageCount - 1
                    figureValueSet.Value = imageCount - 1
                End If
            Else
                ' An in-range number is kept, so with 3 images and a stored 1 the control gets
                ' MaxValue 2 and Value 1.
                figureValueSet.MaxValue = imageCount - 1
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

    '''*********************************************************************   
    ''' <summary>
    ''' 静的マスク画像番号リスト作成
    ''' </summary>
    ''' <param name="unitNo">参照ユニット番号</param>
    ''' <param name="figureValueSet">画像番号設定コントロール</param>
    '''*********************************************************************   
    Private Sub MakeStaticFigureList(ByVal unitNo As Integer, ByRef figureValueSet As ValueSetControl)
        ' A unit of -1 resets both the control and StaticImageNo to 0 and disables the control;
        ' unlike the dynamic list this writes UnitDataN directly.
        If unitNo = -1 Then
            figureValueSet.Value = 0
            UnitDataN("StaticImageNo") = 0
            figureValueSet.Enabled = False
            Exit Sub
        End If
        Dim imageCount As Integer = FZ_FormBase.FZ_FormBase.GetUnitInfo(unitNo, CType(6, FZ_FormBase.FZ_FormBase.UnitInfoKind))
        If imageCount > 0 Then
            figureValueSet.MaxValue = imageCount - 1
            ' The value is changed only when it is out of range: with 4 images and a stored 6,
            ' both the control and StaticImageNo become 3; an in-range value leaves the control's
            ' Value as it was.
            If UnitDataN("StaticImageNo") > imageCount - 1 Then
                figureValueSet.Value = imageCount - 1
                UnitDataN("StaticImageNo") = imageCount - 1
            End If
            figureValueSet.Enabled = True
        Else
            ' A unit with no images resets StaticUnitNo to -1 and the image number to 0.
            UnitDataN("StaticUnitNo") = -1
            figureValueSet.Value = 0
            UnitDataN("StaticImageNo") = 0
            figureValueSet.Enabled = False
        End If
    End Sub

    Private Sub chkchoose_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkchoose.SelectedIndexChanged
        ' The index is stored first; DrawFigureFlag then selects the plain sub-images while
        ' drawing or the _MASKFIG variants otherwise, and an index outside 0 to 2 leaves subNo
        ' unchanged.
        UnitDataN("ChkChoose") = chkchoose.SelectedIndex
        If DrawFigureFlag Then
            If chkchoose.SelectedIndex = 0 Then
                imgMain.subNo = SUBNO_COMMON
            ElseIf chkchoose.SelectedIndex = 1 Then
                imgMain.subNo = SUBNO_MASKTWOVALUEIMG
            ElseIf chkchoose.SelectedIndex = 2 Then
                imgMain.subNo = SUBNO_MASKIMG
            End If
        Else
            If chkchoose.SelectedIndex = 0 Then
                imgMain.subNo = SUBNO_COMMON_MASKFIG
            ElseIf chkchoose.SelectedIndex = 1 Then
                imgMain.subNo = SUBNO_MASKTWOVALUEIMG_MASKFIG
            ElseIf chkchoose.SelectedIndex = 2 Then
                imgMain.subNo = SUBNO_MASKIMG_MASKFIG
            End If
        End If
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Starting a drag sets DrawFlag, so the press point is painted as well as the later move
    ''' points.
    ''' </summary>
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles imgMain.MouseDown
        DrawFlag = True
        setMaskDragedPoint(e.X, e.Y)
    End Sub

    Private Sub imgMain_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles imgMain.MouseMove
        setMaskDragedPoint(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Ending a drag clears DrawFlag and shows lblMemoryError when modelMemoryError reads -1; other
    ''' handlers hide it.
    ''' </summary>
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles imgMain.MouseUp
        DrawFlag = False
        If UnitDataN("modelMemoryError") = -1 Then
            lblMemoryError.Visible = True
        End If
    End Sub

    '''*********************************************************************   
    ''' <summary>
    ''' スマートウィンドウドラック中処理
    ''' </summary>
    ''' <param name="X">X座標</param>
    ''' <param name="Y">Y座標</param>
    ''' <remarks></remarks>
    '''*********************************************************************   
    Private Sub setMaskDragedPoint(ByVal X As Double, ByVal Y As Double)
        Dim ret As Double
        ' Painting needs an active drag and a point strictly inside imgMain, so points on the left
        ' or top edge, or at or beyond the width or height, fall to the else branch.
        If (DrawFlag = True And
            X < imgMain.Size.Width And
            Y < imgMain.Size.Height And
            X > 0 And Y > 0) Then

            ' Only the free-hand panel enables painting; in other modes drag points are ignored.
            If pnlFreeHandEdit.Visible Then
                Dim logpt As Point
                ' Screen coordinates are converted with GetLawPoint before being stored in paintX
                ' and paintY, and the brush size comes from ValSetFreeHandEdit.
                logpt = imgMain.GetLawPoint(CInt(X), CInt(Y))
                UnitDataN("paintSize") = ValSetFreeHandEdit.Value
                ' The OR option paints with 255 and the other option with 0.
                If rdoFreeHandEditOR.Checked = True Then
                    UnitDataN("paintVal") = 255
                Else
                    UnitDataN("paintVal") = 0
                End If
                UnitDataN("paintX") = logpt.X
                UnitDataN("paintY") = logpt.Y

                ' Reading EditStaticMask after paintSize, paintVal, paintX and paintY are set
                ' applies the stroke, and the sub-image is then set to the mask image with its
                ' figure.
                ret = UnitDataN("EditStaticMask")

                imgMain.subNo = SUBNO_MASKIMG_MASKFIG

                imgMain.Refresh()
            End If
        Else

            ' Leaving the image or a point without an active drag clears DrawFlag, so after moving
            ' outside, painting resumes only on the next MouseDown.
            DrawFlag = False

        End If
    End Sub
    '''*********************************************************************   
    ''' <summary>
    ''' フリーハンド図形編集処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト：マスク図形エリア</param>
    ''' <param name="e">イベント変数：カラー抽出コントロール</param>
    ''' <remarks></remarks>
    '''*********************************************************************   
    'フリーハンドモードに変更
    Private Sub btnFreeHandEdit_Click(sender As Object, e As EventArgs) Handles btnFreeHandEdit.Click
        ' Mode 6 applies only when tab page 1 is selected, but the sub-image below is set in every
        ' case.
        ChangeMaskEditMode(6)
        'サブ画面種類 マスク図形編集用共通画像＋図形設定
        imgMain.subNo = SUBNO_MASKIMG_MASKFIG
    End Sub
End Class
