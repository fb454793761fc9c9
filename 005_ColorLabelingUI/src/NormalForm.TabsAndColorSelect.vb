' Event handlers for the color labeling settings form. They keep one set of shared controls, the
' preview image imgMain and the unit data in UnitDataN in step as the user changes tabs and edits
' settings. Changing tab moves the shared buttons, the image and the display group onto the
' selected page. It also chooses which sub-image number imgMain draws, and gives the image window
' only to the editor that tab uses. Most value handlers return early while bInit is False and
' otherwise redraw imgMain. The color-area handlers bind the HSV editor to keys ending in 0 to 7
' and repaint the frame colors through ColorUpdate.
Imports FZ_CustomControl.FileStruct
Imports FZ_CustomControl.CommonConst
Imports FZ_CustomControl
Imports ProcItemForm
Imports System.Runtime.InteropServices
Imports FZ_CustomControl.FZResource
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Moves the shared controls onto the newly selected tab, sets imgMain.subNo for that tab, and
    ''' attaches imgMain to whichever editor belongs to it. SelectedIndex is -1 when no tab is
    ''' selected, and then no controls are moved.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim No As Integer
        No = tcNormal.SelectedIndex
        If No >= 0 Then
            ' Adding a control to another page's Controls collection removes it from its previous
            ' parent in WinForms. This lets one instance of each shared control follow the
            ' selected tab.
            tcNormal.TabPages(No).Controls.Add(btnOK)
            tcNormal.TabPages(No).Controls.Add(btnCancel)
            tcNormal.TabPages(No).Controls.Add(imgMain)
            tcNormal.TabPages(No).Controls.Add(imgMainToolStrip)
            ' The vertical position of grpDispSet depends on the tab, because each page has
            ' different content above it. Tab 3 has no case here, so grpDispSet is neither moved
            ' nor repositioned for it.
            Select Case No
                Case 0
                    tcNormal.TabPages(No).Controls.Add(grpDispSet)
                    grpDispSet.Location = New Point(13, 394)
                Case 1
                    tcNormal.TabPages(No).Controls.Add(grpDispSet)
                    grpDispSet.Location = New Point(13, 381)
                Case 2
                    tcNormal.TabPages(No).Controls.Add(grpDispSet)
                    grpDispSet.Location = New Point(13, 445)
                Case 4 '基準設定
                    tcNormal.TabPages(No).Controls.Add(grpDispSet)
                    ' Uses the same positions as RefreshRefControl: y 381 when refSettingType is 0
                    ' and y 178 otherwise. This keeps the two code paths consistent.
                    If UnitDataN("refSettingType") = 0 Then
                        grpDispSet.Location = New Point(13, 381)
                    Else
                        grpDispSet.Location = New Point(13, 178)
                    End If
                Case 5 '色抽出設定
                    tcNormal.TabPages(No).Controls.Add(grpDispSet)
                    ' The judge-test groups are shared by tabs 5 and 6, so they are moved here and
                    ' then filled by JudgeTestRefresh.
                    tcNormal.TabPages(No).Controls.Add(grpJudgeTest1)
                    tcNormal.TabPages(No).Controls.Add(grpJudgeTest2)
                    JudgeTestRefresh()
                    ' Places the display group directly under grpExtConSpec. For example, Top 200
                    ' and Height 150 give y 350.
                    grpDispSet.Location = New Point(13, grpExtConSpec.Top + grpExtConSpec.Height)
                Case 6 '合否判定設定
                    tcNormal.TabPages(No).Controls.Add(grpDispSet)
                    ' Same as tab 5, but 10 pixels below grpJudgeCondition.
                    grpDispSet.Location = New Point(13, grpJudgeCondition.Top + grpJudgeCondition.Height + 10)
                    tcNormal.TabPages(No).Controls.Add(grpJudgeTest1)
                    tcNormal.TabPages(No).Controls.Add(grpJudgeTest2)
                    JudgeTestRefresh()
            End Select

        End If


        ' Any exception from GetSubNo is caught and ignored, which leaves imgMain.subNo with its
        ' previous value.
        Try
            Select Case No
                Case 0
                    imgMain.subNo = GetSubNo(No)
                Case 1, 2
                    imgMain.subNo = GetSubNo(No)
                Case 4  '基準設定
                    ' The reference tab adds SUBNO_REF to the tab's base number. Tabs 5 and 6 add
                    ' SUBNO_MEASURERESULT instead, and every other tab uses SUBNO_COMMON. Tab 3 is
                    ' overwritten again further down.
                    imgMain.subNo = GetSubNo(No) + SUBNO_REF
                Case 5, 6
                    imgMain.subNo = GetSubNo(No) + SUBNO_MEASURERESULT
                Case Else
                    imgMain.subNo = SUBNO_COMMON
            End Select
        Catch ex As Exception
        End Try

        ' Only tab 0 gives colextColorArea the image window. On every other tab it is detached, so
        ' it stops working with imgMain there.
        If No = 0 Then
            colextColorArea.ImageWindow = imgMain
        Else
            colextColorArea.ImageWindow = Nothing
        End If

        ' On tab 2 the figure editor is placed on the page and configured for up to 8 area
        ' figures, stored under the "areaFigure" key, with deletion and the Or/Not option enabled.
        If No = 2 Then
            Dim nFigKind() As Integer = New Integer(0 To 0) {}
            tcNormal.TabPages(No).Controls.Add(figsetColorArea)
            figsetColorArea.Location = New Point(13, 15)
            figsetColorArea.FigureMax = 8
            figsetColorArea.DataIdentNum_Figure = 0
            figsetColorArea.DataIdent = "areaFigure"
            figsetColorArea.DeleteDisable = False
            figsetColorArea.OrNotEnabled = True
            figsetColorArea.Visible = True
            figsetColorArea.ImageWindow = imgMain
            figsetColorArea.GetFigureData(nFigKind)
            ' Keeps only the upper 16 bits of the first figure word, the same mask that
            ' figsetColorArea_FigureChanged uses to test for an empty kind.
            Dim nKind As Integer = nFigKind(0) And System.Convert.ToInt32(&HFFFF0000)
            If nKind = 0 Then
                flag = -1
            End If
        Else
            figsetColorArea.ImageWindow = Nothing
        End If

        If No = 4 Then
            stdsetColorArea.ImageWindow = imgMain
        Else
            stdsetColorArea.ImageWindow = Nothing
        End If

        '色抽出画素数を計算する為のフラグ
        flag = -1
        ' Mask tab. chkExtractImg is disabled when the second chkchoose entry is selected. The
        ' figure editor is switched to the "MaskSetting" key before RefreshMask runs.
        If No = 3 Then
            If chkchoose.SelectedIndex = 1 Then
                chkExtractImg.Enabled = False
            Else
                chkExtractImg.Enabled = True
            End If

            ' Replaces the SUBNO_COMMON value that the Select Case above chose for tab 3.
            imgMain.subNo = GetSubNo(No)
            figsetColorArea.DataIdent = "MaskSetting"
            RefreshMask()
        End If

        imgMain.Refresh()


    End Sub

    ''' <summary>
    ''' Mirrors chkExtractImage into chkExtractImg before the bInit check, so the two boxes stay in
    ''' step even during initialization. After initialization it uses the same subNo mapping as the
    ''' tab change, except that tabs 0 to 3 all use GetSubNo alone.
    ''' </summary>
    Private Sub chkExtractImage_CheckStateChanged(ByVal sender As Object, _
                                                  ByVal e As System.EventArgs) Handles chkExtractImage.CheckStateChanged
        chkExtractImg.Checked = chkExtractImage.Checked

        If bInit = False Then Exit Sub

        Select Case tcNormal.SelectedIndex
            Case 4
                imgMain.subNo = GetSubNo(tcNormal.SelectedIndex) + SUBNO_REF
            Case 5 To 6
                imgMain.subNo = GetSubNo(tcNormal.SelectedIndex) + SUBNO_MEASURERESULT
            Case Else
                imgMain.subNo = GetSubNo(tcNormal.SelectedIndex)
        End Select
        imgMain.Refresh()

    End Sub


    ''' <summary>
    ''' Handles the same event as colorExtract_ValueChanged, so both run on each HSV change. This
    ''' one only redraws, and only after initialization.
    ''' </summary>
    Private Sub colextColorArea_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles colextColorArea.ValueChanged
        If bInit = False Then Exit Sub
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Reacts to an edited figure differently depending on the tab. On tab 3 it validates the mask
    ''' figure and may refill it with a default. On any other tab it validates the area figure and
    ''' reloads the reference results into their controls.
    ''' </summary>
    Private Sub figsetColorArea_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles figsetColorArea.FigureChanged
        Dim nTab As Integer
        nTab = tcNormal.SelectedIndex

        If nTab <> 3 Then
            If bInit = False Then Exit Sub

            ' May restore the unit's stored figure and show a message if the edited figure differs
            ' from it.
            CheckModelRegister(0)

            Dim nFig(0) As Integer
            figsetColorArea.GetFigureData(nFig)
            ' Sets autoReference to 0 before the reference values are read back.
            UnitDataN("autoReference") = 0

            RefreshReferenceResult()

            numRefAreaUnit.Measurement = UnitDataN("referenceArea")

            ' Position and area controls are written with StopChangeEvent set to True and then
            ' cleared again. Their change handlers, such as stdsetRefPos_ValueChanged, are held
            ' off during these assignments.
            stdsetColorArea.StopChangeEvent = True
            stdsetColorArea.PositionX = UnitDataN("referencePosX")
            stdsetColorArea.PositionY = UnitDataN("referencePosY")
            stdsetColorArea.StopChangeEvent = False

            numRefArea.StopChangeEvent = True
            numRefArea.Measurement = UnitDataN("referenceArea")
            numRefArea.StopChangeEvent = False
        Else
            CheckModelRegister(1)

            Dim nFig(0) As Integer
            figsetColorArea.GetFigureData(nFig)
            ' If the upper 16 bits of the first word are zero, the default figure from
            ' GetUnitFigure(1) is applied. FigureKind is set before SetFigureData.
            Dim nKind As Integer = nFig(0) And System.Convert.ToInt32(&HFFFF0000)
            If nKind = 0 Then
                Dim dData As Double = UnitDataN("SetDefaultRegion")
                Dim nDefaultFig(0) As Integer
                Dim nDefaultKind As Integer
                GetUnitFigure(1, nDefaultKind, nDefaultFig)
                figsetColorArea.FigureKind = nDefaultKind
                figsetColorArea.SetFigureData(nDefaultFig)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggles between monochrome and color. MonoColor 0 becomes 1 with cameraColor 1, and any
    ''' other value becomes 0 with cameraColor 2. The button text names the mode the next click will
    ''' switch to.
    ''' </summary>
    Private Sub btnMonoColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMonoColor.Click
        If Not bInit Then Exit Sub
        If MonoColor = 0 Then
            btnMonoColor.Text = "カラーに変更"
            MonoColor = 1
            UnitDataN("cameraColor") = 1
        Else
            btnMonoColor.Text = "モノクロに変更"
            MonoColor = 0
            UnitDataN("cameraColor") = 2
        End If

    End Sub
    Private Sub limTwoValLevel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limTwoValLevel.ValueChanged
        If bInit = False Then Exit Sub
        imgMain.Refresh()
    End Sub

    Private Sub chkTwoReverse_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTwoReverse.CheckStateChanged
        If Not bInit Then Exit Sub
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Writes autoLevel 0 and then loads upperBinary and lowerBinary into the range control. The
    ''' data keys are cleared while UppValue and LowValue are assigned, and restored afterwards.
    ''' This way the values are set while the control is not bound to any key.
    ''' </summary>
    Private Sub btnAutoSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoSetting.Click

        If Not bInit Then Exit Sub
        UnitDataN("autoLevel") = 0
        limTwoValLevel.DataIdentUpp = ""
        limTwoValLevel.DataIdentLow = ""
        limTwoValLevel.UppValue = CInt(UnitDataN("upperBinary"))
        limTwoValLevel.LowValue = CInt(UnitDataN("lowerBinary"))
        limTwoValLevel.DataIdentUpp = "upperBinary"
        limTwoValLevel.DataIdentLow = "lowerBinary"
        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Toggles dispAllTab. Clearing the Tags of tabMenu1 and tabMenu2, or setting them back to
    ''' "COLOR" and "MONO", changes how they are tagged.
    ''' </summary>
    Private Sub btnDispAllTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispAllTab.Click

        dispAllTab = Not dispAllTab
        If dispAllTab Then
            btnDispAllTab.Text = "全タブ表示解除"
            tabMenu1.Tag = ""
            tabMenu2.Tag = ""
        Else
            btnDispAllTab.Text = "全タブ表示"
            tabMenu1.Tag = "COLOR"
            tabMenu2.Tag = "MONO"
        End If

        ' Detaching and then reattaching tcNormal makes tsbNormal take up the tab control again
        ' with the new Tag values.
        tsbNormal.TabControl = Nothing
        tsbNormal.TabControl = tcNormal

    End Sub

    ''' <summary>
    ''' Compares the figure in figsetColorArea with unit figure figureNo. If they differ, the unit
    ''' figure is written back and a message is shown. Only figureNo 0 and 1 have a restore path;
    ''' for other numbers a difference is ignored.
    ''' </summary>
    Private Sub CheckModelRegister(ByVal figureNo As Integer)
        Dim nFigWork() As Integer = New Integer(0 To 0) {}

        figsetColorArea.GetFigureData(nFigWork)

        Dim nFig() As Integer = New Integer(0 To 0) {}

        Dim nKind As Integer
        GetUnitFigure(figureNo, nKind, nFig)
        Dim bSame As Boolean = True

        '座標数が同じか
        Dim nCount As Integer = nFigWork(0) And &HFFFF
        ' The lower 16 bits of the first word hold the count that is compared.
        Dim nUnitcount As Integer = nFig(0) And &HFFFF

        If nCount = nUnitcount Then
            '座標数が同じならば取得する座標要素数の分チェック
            Dim nGet As Integer = CInt(System.Math.Ceiling(nUnitcount / 4))
            For i As Integer = 0 To nGet - 1
                If nFigWork(i) <> nFig(i) Then
                    bSame = False
                    Exit For
                End If
            Next

        Else
            bSame = False
        End If

        If Not bSame Then
            If figureNo = 0 Then
                figsetColorArea.SetFigureData(nFig)
                FZ_CustomControl.MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            Else
                If figureNo = 1 Then
                    ' Reads figure 1 again, then sets its kind and data and clears the mask seed
                    ' figure before showing the mask error message.
                    GetUnitFigure(figureNo, nKind, nFig)
                    figsetColorArea.FigureKind = nKind
                    figsetColorArea.SetFigureData(nFig)
                    ClearMaskSeedFigure()
                    FZ_CustomControl.MessageDialog.Show(GetText("MsgMaskError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared by both measure buttons. It writes autoMeasure 0 and redraws imgMain. Only then are
    ''' the label values reread from UnitDataN for the extraction and judge tabs.
    ''' </summary>
    Private Sub btnMeassure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeassure.Click, btnMeassure2.Click
        UnitDataN("autoMeasure") = 0
        imgMain.Refresh()

        ExtractionTabRefresh()
        JudgeTabRefresh()
    End Sub
    Private Sub ExtractionTabRefresh()
        ' The "f4" format always shows four decimals. For example, 12.5 is shown as "12.5000".
        lblMaxNum1.Text = UnitDataN("maxFilterVal0").ToString("f4")
        lblMaxNum2.Text = UnitDataN("maxFilterVal1").ToString("f4")
        lblMaxNum3.Text = UnitDataN("maxFilterVal2").ToString("f4")
        lblMinNum1.Text = UnitDataN("minFilterVal0").ToString("f4")
        lblMinNum2.Text = UnitDataN("minFilterVal1").ToString("f4")
        lblMinNum3.Text = UnitDataN("minFilterVal2").ToString("f4")
    End Sub

    ''' <summary>
    ''' When checkLabelNum is -2, the box is forced back to unchecked and MessageC is shown. The
    ''' image is redrawn in either case.
    ''' </summary>
    Private Sub chkFillingUpHoles_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFillingUpHoles.CheckStateChanged

        If UnitDataN("checkLabelNum") = -2 Then
            chkFillingUpHoles.Checked = False
            FZ_CustomControl.MessageDialog.Show(GetText("MessageC"), GetText("MsgboxTitleA"), MessageBoxButtons.OK)
        End If

        imgMain.Refresh()

    End Sub

    Private Sub chkTrimming_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTrimming.CheckStateChanged
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Searches the whole control tree depth first. Each control's descendants are searched before
    ''' its own name is compared, and the first match found is returned. Returns Nothing when no
    ''' control has that name.
    ''' </summary>
    Public Shared Function FindControl(ByVal hParent As Control, ByVal stName As String) As Control
        Dim control As Control

        For Each control In hParent.Controls

            If 0 < control.Controls.Count Then
                Dim found As Control
                found = FindControl(control, stName)
                If found IsNot Nothing Then Return found
            End If

            If control.Name = stName Then
                Return control
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' For each area 0 to 7 whose panel "colorN" exists: if flagN is nonzero, the panel gets a
    ''' 20-pixel frame in the average color of that area's HSV range; otherwise its frame width is
    ''' 0. Areas without a panel are skipped.
    ''' </summary>
    Private Sub ColorUpdate()
        Dim cp As FZ_CustomControl.GroupPanel
        Dim no As Integer
        For no = 0 To 7 Step 1

            cp = FindControl(Me, "color" + no.ToString)
            If cp Is Nothing Then
            Else
                If UnitDataN("flag" + no.ToString) <> 0 Then
                    cp.FrameWidth = 20
                    cp.FrameColor = colextColorArea.GetAverageColor( _
                                          UnitDataN("lowerH" + no.ToString), _
                                          UnitDataN("upperH" + no.ToString), _
                                          UnitDataN("lowerS" + no.ToString), _
                                          UnitDataN("upperS" + no.ToString), _
                                          UnitDataN("lowerV" + no.ToString), _
                                          UnitDataN("upperV" + no.ToString))

                Else
                    cp.FrameWidth = 0
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' All eight area radio buttons share this handler. The area number comes from
    ''' UnitDataN("colorSetArea"), not from the sender. For example, colorSetArea 3 binds the HSV
    ''' editor to "upperH3" and "lowerH3" and so on, and also binds the Or/Not, background,
    ''' automatic and clear controls.
    ''' </summary>
    Private Sub rdArea_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdArea0.CheckedChanged, rdArea1.CheckedChanged, rdArea2.CheckedChanged, rdArea3.CheckedChanged, rdArea4.CheckedChanged, rdArea5.CheckedChanged, rdArea6.CheckedChanged, rdArea7.CheckedChanged
        Dim areaNo As Integer
        areaNo = CInt(UnitDataN("colorSetArea"))
        Dim rd As FZ_CustomControl.RadioButtonEx
        rd = CType(sender, FZ_CustomControl.RadioButtonEx)

        If rd.Checked Then
            colextColorArea.DataIdent_HUpp = "upperH" + areaNo.ToString
            colextColorArea.DataIdent_HLow = "lowerH" + areaNo.ToString
            colextColorArea.DataIdent_SUpp = "upperS" + areaNo.ToString
            colextColorArea.DataIdent_SLow = "lowerS" + areaNo.ToString
            colextColorArea.DataIdent_VUpp = "upperV" + areaNo.ToString
            colextColorArea.DataIdent_VLow = "lowerV" + areaNo.ToString
            chkOrNot.DataIdent = "ornot" + areaNo.ToString
            cmbBackground.DataIdent = "backGround" + areaNo.ToString
            ' The background index is loaded from the newly bound key right after the key is set.
            cmbBackground.SelectedIndex = CInt(UnitDataN(cmbBackground.DataIdent))
            chkAutomatic.DataIdent = "automatic" + areaNo.ToString
            btnClear.DataIdent = "colorClear" + areaNo.ToString
            imgMain.Refresh()
        End If

        ' Runs for both the checked and the unchecked event, so the frames are repainted even when
        ' rd.Checked is False.
        ColorUpdate()

    End Sub

    ''' <summary>
    ''' Any of the eight area check boxes changing repaints the frames and the color pad.
    ''' </summary>
    Private Sub CheckBoxEx1_CheckStateChanged( _
        ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxEx1.CheckStateChanged, CheckBoxEx2.CheckStateChanged, CheckBoxEx3.CheckStateChanged, CheckBoxEx4.CheckStateChanged, CheckBoxEx5.CheckStateChanged, CheckBoxEx6.CheckStateChanged, CheckBoxEx7.CheckStateChanged, CheckBoxEx8.CheckStateChanged

        ColorUpdate()
        colextColorArea.Refresh()
    End Sub
    Private Sub grpColorSelectHSV_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpColorSelectHSV.GotFocus

    End Sub

    ''' <summary>
    ''' Draws every enabled area's hue and saturation range onto the color pad: in red when ornotN
    ''' is nonzero, otherwise in black. The V range is not drawn.
    ''' </summary>
    Private Sub colorExtract_PaintColorPad(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
                                           Handles colextColorArea.PaintColorPad
        Dim cor As Color
        Dim la, ln, sa, sn As Integer
        Dim i As Integer

        For i = 0 To 7

            If UnitDataN("flag" + i.ToString) <> 0 Then
                If UnitDataN("ornot" + i.ToString) <> 0 Then
                    cor = Color.Red
                Else
                    cor = Color.Black
                End If

                la = CInt(UnitDataN("lowerH" + i.ToString))
                ln = CInt(UnitDataN("upperH" + i.ToString))

                sa = CInt(UnitDataN("lowerS" + i.ToString))
                sn = CInt(UnitDataN("upperS" + i.ToString))

                colextColorArea.DrawOtherColorArea(la, ln, sa, sn, cor, e.Graphics)

            End If

        Next

    End Sub

    ''' <summary>
    ''' Not gated by bInit, so the frames and the image are refreshed on every HSV change, including
    ''' during initialization.
    ''' </summary>
    Private Sub colorExtract_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colextColorArea.ValueChanged
        ColorUpdate()
        imgMain.Refresh()
    End Sub

    Private Sub chkAutomatic_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutomatic.CheckStateChanged
        colextColorArea.AutoSetting = chkAutomatic.Checked
    End Sub

    Private Sub chkOrNot_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOrNot.CheckStateChanged
        colextColorArea.Refresh()
    End Sub

    Private Sub cmbBackGround_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBackground.SelectedIndexChanged
        ColorUpdate()
    End Sub

    ''' <summary>
    ''' Resets the current area to the full ranges: H 0 to 359, S and V 0 to 255. It also clears the
    ''' plotted points and then repaints the frames.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        colextColorArea.H_Low = 0
        colextColorArea.H_Upp = 359
        colextColorArea.S_Low = 0
        colextColorArea.S_Upp = 255
        colextColorArea.V_Low = 0
        colextColorArea.V_Upp = 255
        colextColorArea.ClearProtPoint()
        ColorUpdate()
    End Sub

    Private Sub cmbImageKind_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbImageKind.SelectedIndexChanged
        imgMain.Refresh()
    End Sub

    Private Sub chkColorSelect_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkColorSelect.CheckStateChanged
        ColorSelectSetting()
    End Sub

    ''' <summary>
    ''' When multiSelect is 0, only area 1 is checked and area 0 is selected, and every check box
    ''' and radio button is disabled, so a single area is used. Otherwise all of them are enabled
    ''' and their checked states are left as they are.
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
    ''' Puts both judge-condition groups at the same location and shows one of them according to
    ''' flgJudgePage. It then copies the eight feature values and their max and min limits into
    ''' labels with four decimals.
    ''' </summary>
    Private Sub JudgeTabRefresh()

        grpJudgeCondition2.Location = grpJudgeCondition.Location

        ' Only the value 0 shows the first group; any other value shows grpJudgeCondition2.
        If flgJudgePage = 0 Then
            grpJudgeCondition.Visible = True
            grpJudgeCondition2.Visible = False
        Else
            grpJudgeCondition2.Visible = True
            grpJudgeCondition.Visible = False
        End If

        lblJudgeNum1.Text = UnitDataN("featDataVal0").ToString("f4")
        lblJudgeNum2.Text = UnitDataN("featDataVal1").ToString("f4")
        lblJudgeNum3.Text = UnitDataN("featDataVal2").ToString("f4")
        lblJudgeNum4.Text = UnitDataN("featDataVal3").ToString("f4")

        lblJudgeMaxNum1.Text = UnitDataN("maxJudgeVal0").ToString("f4")
        lblJudgeMaxNum2.Text = UnitDataN("maxJudgeVal1").ToString("f4")
        lblJudgeMaxNum3.Text = UnitDataN("maxJudgeVal2").ToString("f4")
        lblJudgeMaxNum4.Text = UnitDataN("maxJudgeVal3").ToString("f4")
        lblJudgeMinNum1.Text = UnitDataN("minJudgeVal0").ToString("f4")
        lblJudgeMinNum2.Text = UnitDataN("minJudgeVal1").ToString("f4")
        lblJudgeMinNum3.Text = UnitDataN("minJudgeVal2").ToString("f4")
        lblJudgeMinNum4.Text = UnitDataN("minJudgeVal3").ToString("f4")

        lblJudgeNum5.Text = UnitDataN("featDataVal4").ToString("f4")
        lblJudgeNum6.Text = UnitDataN("featDataVal5").ToString("f4")
        lblJudgeNum7.Text = UnitDataN("featDataVal6").ToString("f4")
        lblJudgeNum8.Text = UnitDataN("featDataVal7").ToString("f4")

        lblJudgeMaxNum5.Text = UnitDataN("maxJudgeVal4").ToString("f4")
        lblJudgeMaxNum6.Text = UnitDataN("maxJudgeVal5").ToString("f4")
        lblJudgeMaxNum7.Text = UnitDataN("maxJudgeVal6").ToString("f4")
        lblJudgeMaxNum8.Text = UnitDataN("maxJudgeVal7").ToString("f4")
        lblJudgeMinNum5.Text = UnitDataN("minJudgeVal4").ToString("f4")
        lblJudgeMinNum6.Text = UnitDataN("minJudgeVal5").ToString("f4")
        lblJudgeMinNum7.Text = UnitDataN("minJudgeVal6").ToString("f4")
        lblJudgeMinNum8.Text = UnitDataN("minJudgeVal7").ToString("f4")

    End Sub

    ''' <summary>
    ''' All four page buttons flip flgJudgePage with Not and redraw. For an Integer flag, Not 0
    ''' gives -1, which shows the second group, and Not -1 gives 0 again.
    ''' </summary>
    Private Sub btnPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPage00.Click, btnPage01.Click, btnPage10.Click, btnPage11.Click

        flgJudgePage = Not flgJudgePage
        JudgeTabRefresh()

    End Sub

    ''' <summary>
    ''' Limits the entered value to upperLabelMaxNum and shows a message naming that limit. When
    ''' checkLabelNum is -1 or -2, the value is then set to 2500 and a message is shown, whatever
    ''' was entered.
    ''' </summary>
    Private Sub lblMaxNum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMaxNum.ValueChanged
        If lblMaxNum.Value > UnitDataN("upperLabelMaxNum") Then

            FZ_CustomControl.MessageDialog.Show(GetText("MessageA") + UnitDataN("upperLabelMaxNum").ToString + GetText("MessageB"), GetText("MsgboxTitleA"), MessageBoxButtons.OK)

            lblMaxNum.Value = UnitDataN("upperLabelMaxNum")

        End If
        If UnitDataN("checkLabelNum") = -1 Or UnitDataN("checkLabelNum") = -2 Then
            lblMaxNum.Value = 2500
            FZ_CustomControl.MessageDialog.Show(GetText("MessageA") + lblMaxNum.Value.ToString + GetText("MessageB"), GetText("MsgboxTitleA"), MessageBoxButtons.OK)

        End If

    End Sub

    ''' <summary>
    ''' Both reference-type radio buttons share this handler. RefreshRefControl reads refSettingType
    ''' from UnitDataN rather than from the sender.
    ''' </summary>
    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoRefDirectType.CheckedChanged, rdoRefUnitType.CheckedChanged
        RefreshRefControl()

    End Sub

    Private Sub stdsetRefPos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stdsetColorArea.ValueChanged
        RefreshReferenceResult()
    End Sub

    ''' <summary>
    ''' Shows the reference X and Y positions from the "beforeScrollRefPos" keys with four decimals.
    ''' </summary>
    Public Sub RefreshReferenceResult()
        lblOutPutValueX.Text = Format(UnitDataN("beforeScrollRefPosX"), "0.0000")
        lblOutPutValueY.Text = Format(UnitDataN("beforeScrollRefPosY"), "0.0000")
    End Sub
    ''' <summary>
    ''' refSettingType 0 shows the output-value and position groups and puts grpDispSet at y 381.
    ''' Any other value shows the reference-unit group instead and moves grpDispSet up to y 178.
    ''' </summary>
    Public Sub RefreshRefControl()
        If UnitDataN("refSettingType") = 0 Then
            grpOutPutValue.Visible = True
            grpRefUnit.Visible = False
            grpPosSet.Visible = True
            grpDispSet.Location = New Point(13, 381)
        Else
            grpOutPutValue.Visible = False
            grpRefUnit.Visible = True
            grpPosSet.Visible = False
            grpDispSet.Location = New Point(13, 178)
        End If
    End Sub

End Class
