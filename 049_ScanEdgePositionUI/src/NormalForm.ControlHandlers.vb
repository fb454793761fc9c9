' Wires the form's controls to the unit's parameter store through SetUnitData and UnitDataN: mouse
' clicks, checkboxes, radio buttons and value setters write settings, and the handlers read values
' back to reposition, relabel, rescale or redraw controls. Area numbers are packed with a second
' value into one integer (area × 65536 + low part). The shared now_edit flag blocks re-entry
' between the area checkbox and area-number handlers. _updateFlag suppresses some radio handlers
' while it is set. Most handlers end with imgMain.Refresh so the image shows the new settings.
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " MenuItem "


    ''' <summary>
    ''' Acts only while the area group is enabled and visible. The click is mapped to image
    ''' coordinates and packed as X × 65536 + Y, so (10, 20) gives 655380. Position2AreaNo is then
    ''' read for the area under that point. A negative result leaves the title updated but shows no
    ''' menu.
    ''' </summary>
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        If grpAreaSet.Enabled = True And grpAreaSet.Visible = True Then
            Dim areaNo As Integer
            Dim pt As Point = imgMain.GetLawPoint(e.X, e.Y)
            SetUnitData("tmpPointData", pt.X * 65536 + pt.Y)
            areaNo = UnitDataN("Position2AreaNo")
            MenuItemTitle.Text = GetText("AREA") & areaNo.ToString
            If areaNo >= 0 Then
                ' tmpAreaNo selects the area whose flag GetAreaEnabled reports, so it must be
                ' written before that read.
                SetUnitData("tmpAreaNo", areaNo)
                If UnitDataN("GetAreaEnabled") = 0.0 Then
                    MenuItemOff.Checked = True
                    MenuItemOn.Checked = False
                Else
                    MenuItemOff.Checked = False
                    MenuItemOn.Checked = True
                End If
                ContextAreaEnabled.Show(imgMain, New Point(e.X, e.Y))
            End If
        End If
    End Sub

    Private Sub MenuItemOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOff.Click
        Dim str As String
        str = MenuItemTitle.Text
        Dim areaNo As Integer
        ' The area number is taken from the menu title text after its first colon. The title set
        ' in imgMain_MouseUp must therefore contain a colon before the number; otherwise indexing
        ' the split result fails.
        areaNo = Int32.Parse(str.Split(":"c)(1))
        ' Packs area and flag into one value as area × 65536 + flag; area 3 turned off gives
        ' 196608.
        SetUnitData("SetAreaEnabled", areaNo * 65536 + 0)
        imgMain.Refresh()
    End Sub
    Private Sub MenuItemOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOn.Click
        Dim str As String
        str = MenuItemTitle.Text
        Dim areaNo As Integer
        areaNo = Int32.Parse(str.Split(":"c)(1))
        ' Same packing as the Off item with flag 1; area 3 gives 196609.
        SetUnitData("SetAreaEnabled", areaNo * 65536 + 1)
        imgMain.Refresh()
    End Sub

#End Region

#Region "RateSet"
    ''' <summary>
    ''' Runs only with chkSpec checked. The extracted figure colour is sent with SetUnitFigure. On
    ''' return code 0, the unit's Color and colorDev are split into bytes; on -120 a message is
    ''' shown; other codes change nothing.
    ''' </summary>
    Private Sub colsetEdge_ColorExtracted(ByVal sender As Object, ByVal e As System.EventArgs) Handles colsetEdge.ColorExtracted
        Dim IsInclude(0) As Integer
        If chkSpec.Checked = True Then
            Dim Rcode As Integer
            Dim Color As Integer
            Dim GColor As Integer
            colsetEdge.GetFigureColor(IsInclude)
            Rcode = SetUnitFigure(1, IsInclude)
            If Rcode = 0 Then
                Color = UnitDataN("Color")
                GColor = UnitDataN("colorDev")
                ' Masking then dividing isolates each byte; for &H12AB34 this gives R = &H12 (18),
                ' G = &HAB (171) and B = &H34 (52).
                colsetEdge.R = ((Color And &HFF0000) / 65536)
                colsetEdge.G = ((Color And &HFF00) / 256)
                colsetEdge.B = (Color And &HFF)
                colsetEdge.GR = ((GColor And &HFF0000) / 65536)
                colsetEdge.GG = ((GColor And &HFF00) / 256)
                colsetEdge.GB = (GColor And &HFF)
            ElseIf Rcode = -120 Then
                MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        End If
    End Sub

    Private Sub btnSetStdPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetStdPos.Click
        UnitDataN("AutoReference") = 1
        ' StopChangeEvent brackets the writes so setting X and Y does not raise the setter's
        ' change events back into the form.
        StandardSet1.StopChangeEvent = True
        StandardSet1.PositionX = UnitDataN("referencePosX")
        StandardSet1.PositionY = UnitDataN("referencePosY")
        StandardSet1.StopChangeEvent = False
        imgMain.Refresh()
    End Sub
#End Region

#Region "Limit Sildeハンドラー"

    ''' <summary>
    ''' Handles both radio buttons, so one toggle runs this twice. Each run branches on
    ''' rdoSou.Checked, so both runs write the same settings. The rdoSou branch uses a 0–100 range
    ''' and the edgeLevel pair; the other uses 0–442 and the edgeLevelAbs pair.
    ''' </summary>
    Private Sub rdoSou_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSou.CheckedChanged, rdoZet.CheckedChanged
        If _updateFlag = 1 Then Exit Sub
        If rdoSou.Checked = True Then
            sldEdgeLevel.MaxValue = 100
            sldEdgeLevel.MinValue = 0
            sldEdgeLevel.DataIdent = "edgeLevel"
            sldEdgeLevel.Measurement = UnitDataN("edgeLevel")

            limEdgeLevel.MaxValue = 100
            limEdgeLevel.MinValue = 0
            limEdgeLevel.DataIdentLow = "edgeLevel"
            limEdgeLevel.DataIdentUpp = "edgeLevelUpper"

            ' The write order keeps the new low value from being assigned while it is above the
            ' limiter's current upper value. With the upper value at 60 and a stored low of 80,
            ' the upper value is raised first.
            If UnitDataN("edgeLevel") < limEdgeLevel.UppValue Then
                limEdgeLevel.LowValue = UnitDataN("edgeLevel")
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
            Else
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
                limEdgeLevel.LowValue = UnitDataN("edgeLevel")
            End If

            ' edgeLevelKind records the branch taken: 0 for rdoSou and 1 for the other button.
            UnitDataN("edgeLevelKind") = 0
        Else
            sldEdgeLevel.MaxValue = 442
            sldEdgeLevel.MinValue = 0
            ' TickFrequency is set only in this branch, so switching back keeps 50.
            sldEdgeLevel.TickFrequency = 50
            sldEdgeLevel.DataIdent = "edgeLevelAbs"
            sldEdgeLevel.Measurement = UnitDataN("edgeLevelAbs")

            limEdgeLevel.MaxValue = 442
            limEdgeLevel.MinValue = 0
            limEdgeLevel.DataIdentLow = "edgeLevelAbs"
            limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs"

            If UnitDataN("edgeLevelAbs") < limEdgeLevel.UppValue Then
                limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
            Else
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
                limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
            End If

            UnitDataN("edgeLevelKind") = 1

        End If
        sldEdgeLevel.Refresh()
        limEdgeLevel.Refresh()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Mono counterpart of rdoSou_CheckedChanged, with a 0–255 absolute range instead of 0–442.
    ''' Unlike the colour version, it does not load the slider's Measurement.
    ''' </summary>
    Private Sub rdoSouMono_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSouMono.CheckedChanged, rdoZetMono.CheckedChanged
        If _updateFlag = 1 Then Exit Sub
        If rdoSouMono.Checked = True Then
            sldEdgeLevelMono.MaxValue = 100
            sldEdgeLevelMono.MinValue = 0
            sldEdgeLevelMono.DataIdent = "edgeLevel"

            limEdgeLevelMono.MaxValue = 100
            limEdgeLevelMono.MinValue = 0
            limEdgeLevelMono.DataIdentLow = "edgeLevel"
            limEdgeLevelMono.DataIdentUpp = "edgeLevelUpper"

            ' Same write-order rule as the colour limiter: the low value is written first only
            ' when it is below the current upper value.
            If UnitDataN("edgeLevel") < limEdgeLevelMono.UppValue Then
                limEdgeLevelMono.LowValue = UnitDataN("edgeLevel")
                limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpper")
            Else
                limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpper")
                limEdgeLevelMono.LowValue = UnitDataN("edgeLevel")
            End If

            UnitDataN("edgeLevelKind") = 0
        Else
            sldEdgeLevelMono.MaxValue = 255
            sldEdgeLevelMono.MinValue = 0
            sldEdgeLevelMono.TickFrequency = 50
            sldEdgeLevelMono.DataIdent = "edgeLevelAbs"

            limEdgeLevelMono.MaxValue = 255
            limEdgeLevelMono.MinValue = 0
            limEdgeLevelMono.DataIdentLow = "edgeLevelAbs"
            limEdgeLevelMono.DataIdentUpp = "edgeLevelUpperAbs"

            If UnitDataN("edgeLevelAbs") < limEdgeLevelMono.UppValue Then
                limEdgeLevelMono.LowValue = UnitDataN("edgeLevelAbs")
                limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpperAbs")
            Else
                limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpperAbs")
                limEdgeLevelMono.LowValue = UnitDataN("edgeLevelAbs")
            End If

            UnitDataN("edgeLevelKind") = 1
        End If
        sldEdgeLevelMono.Refresh()
        limEdgeLevelMono.Refresh()
        imgMain.Refresh()
    End Sub

#End Region

#Region "測定ボタンクリック"
    Private Sub btnMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasure.Click
        ' autoMeasure is set before the result labels are read back, so they show the unit's
        ' values after that request.
        UnitDataN("autoMeasure") = 1
        SetMeasureData()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Fills the result labels from the unit's named results. Positions, distances, deviation and
    ''' angle use four decimals; the lost-point count has none.
    ''' </summary>
    Private Sub SetMeasureData()

        lblMaxX.Text = String.Format("{0:0.0000}", UnitDataN("PEAKX"))
        lblMaxY.Text = String.Format("{0:0.0000}", UnitDataN("PEAKY"))
        lblMinX.Text = String.Format("{0:0.0000}", UnitDataN("BOTTOMX"))
        lblMinY.Text = String.Format("{0:0.0000}", UnitDataN("BOTTOMY"))

        lblAveX.Text = String.Format("{0:0.0000}", UnitDataN("X"))
        lblAveY.Text = String.Format("{0:0.0000}", UnitDataN("Y"))

        lblLongD.Text = String.Format("{0:0.0000}", UnitDataN("PMAXD"))
        lblShortD.Text = String.Format("{0:0.0000}", UnitDataN("BMAXD"))
        lblDev.Text = String.Format("{0:0.0000}", UnitDataN("DEV"))
        lblAngle.Text = String.Format("{0:0.0000}", UnitDataN("TH"))

        lblLostPoint.Text = String.Format("{0:0}", UnitDataN("LOST"))

    End Sub
#End Region

    ''' <summary>
    ''' The two warning labels are shared, so they are moved into the container for tab index 0, 3
    ''' or 4. Any other index leaves them where they were but still updates their visibility.
    ''' </summary>
    Private Sub DispWarningMsg(ByVal indexNo As Integer)

        Dim sm As Integer
        Dim noisePointCut As Integer
        Dim cm As Integer
        noisePointCut = UnitDataN("noisePointCut")
        cm = UnitDataN("compMode")
        sm = UnitDataN("scanLines")

        If indexNo = 0 Then
            tabMenuArea.Controls.Add(lblWarningMessage1)
            tabMenuArea.Controls.Add(lblWarningMessage2)
            lblWarningMessage1.Location = New Point(14, 599)
            lblWarningMessage2.Location = New Point(14, 620)

        ElseIf indexNo = 3 Then
            TabPageParaC.Controls.Add(lblWarningMessage1)
            TabPageParaC.Controls.Add(lblWarningMessage2)
            lblWarningMessage1.Location = New Point(710, 536)
            lblWarningMessage2.Location = New Point(710, 557)

        ElseIf indexNo = 4 Then
            TabPageParaM.Controls.Add(lblWarningMessage1)
            TabPageParaM.Controls.Add(lblWarningMessage2)
            lblWarningMessage1.Location = New Point(710, 536)
            lblWarningMessage2.Location = New Point(710, 557)
        End If


        ' The warning shows only when all three conditions hold: scanLines above SMAX, compMode 1
        ' and noisePointCut 1. With scanLines 500 above SMAX but compMode 0, both labels are
        ' hidden.
        If sm > SMAX And cm = 1 And noisePointCut = 1 Then
            lblWarningMessage1.Visible = True
            lblWarningMessage2.Visible = True
        Else
            lblWarningMessage1.Visible = False
            lblWarningMessage2.Visible = False
        End If

    End Sub

#Region "Edge CheckChanged"

    Private Sub rdoEdgeModeM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

#End Region

#Region "Spec color Set"
    Private Sub chkSpec_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpec.CheckStateChanged
        CheckSpecColor()
    End Sub

    ''' <summary>
    ''' The three enable states follow chkSpec on every call. Layout and defaults are redone only
    ''' when the check state differs from isCheckState, so repeated calls with the same state leave
    ''' the user's levels alone.
    ''' </summary>
    Private Sub CheckSpecColor()
        colsetEdge.Enabled = chkSpec.Checked
        grpDetection.Enabled = chkSpec.Checked
        sldColorLevel.Enabled = chkSpec.Checked

        If isCheckState <> chkSpec.Checked Then

            isCheckState = chkSpec.Checked

            If chkSpec.Checked = True Then

                ' Checked state uses a single threshold slider. The parameter group is 45 pixels
                ' shorter than in the unchecked layout (222 vs 267), and every control below moves
                ' up by the same 45.
                limEdgeLevel.Visible = False
                lblLower.Visible = False
                lblUpper.Visible = False
                sldEdgeLevel.Visible = True

                grpParameter.Height = 222
                LabelEx10.Location = New Point(17, 153)
                sldColorLevel.Location = New Point(16, 168)
                grpNoise.Location = New Point(13, 302)
                grpNoiseCancel.Location = New Point(13, 450)

                ' Switching modes resets the levels to 50 (relative) and 20 (absolute), discarding
                ' earlier values.
                UnitDataN("edgeLevel") = 50
                UnitDataN("edgeLevelAbs") = 20
                If rdoSou.Checked = True Then
                    sldEdgeLevel.DataIdent = "edgeLevel"
                    sldEdgeLevel.MaxValue = 100
                Else
                    sldEdgeLevel.DataIdent = "edgeLevelAbs"
                    sldEdgeLevel.MaxValue = 442
                End If
            Else

                limEdgeLevel.Visible = True
                lblLower.Visible = True
                lblUpper.Visible = True

                sldEdgeLevel.Visible = False

                grpParameter.Height = 267
                LabelEx10.Location = New Point(17, 198)
                sldColorLevel.Location = New Point(16, 213)


                grpNoise.Location = New Point(13, 347)
                grpNoiseCancel.Location = New Point(13, 495)

                ' The range mode also resets the upper bounds, to 100 and 442. The limiter is then
                ' loaded from the pair matching rdoSou.
                UnitDataN("edgeLevel") = 50
                UnitDataN("edgeLevelUpper") = 100
                UnitDataN("edgeLevelAbs") = 20
                UnitDataN("edgeLevelUpperAbs") = 442

                If rdoSou.Checked = True Then
                    limEdgeLevel.MinValue = 0
                    limEdgeLevel.MaxValue = 100
                    limEdgeLevel.LowValue = UnitDataN("edgeLevel")
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
                Else
                    limEdgeLevel.MinValue = 0
                    limEdgeLevel.MaxValue = 442
                    limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
                End If
            End If
        End If
    End Sub


#End Region

#Region "Area Set"

    ''' <summary>
    ''' Fires for both scan line count and scan width changes. The warning depends on scanLines, so
    ''' it is re-evaluated for the current tab.
    ''' </summary>
    Private Sub valsetScanLine_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valsetScanLine.ValueChanged, valsetScanWidth.ValueChanged
        Dim index As Integer = tcNormal.SelectedIndex
        DispWarningMsg(index)
        imgMain.Refresh()
    End Sub

    Private Sub chkAreaEnabled_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAreaEnabledC.CheckStateChanged
        ' now_edit is set while valAreaNoC_ValueChanged updates this checkbox programmatically.
        ' This early exit stops that update from being written back as a user change.
        If now_edit Then
            Exit Sub
        End If
        now_edit = True
        Dim areaEn As Integer
        If chkAreaEnabledC.Checked = True Then
            areaEn = 1
        Else
            areaEn = 0
        End If
        ' Packs the flag under the area number; area 2 checked gives 2 × 65536 + 1 = 131073.
        areaEn = areaEn + valAreaNoC.Value * 65536
        SetUnitData("SetAreaEnabled", areaEn)

        now_edit = False

    End Sub
    ''' <summary>
    ''' Mono copy of chkAreaEnabled_CheckStateChanged, using the M controls with the same packing
    ''' and now_edit guard.
    ''' </summary>
    Private Sub chkAreaEnabledM_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAreaEnabledM.CheckStateChanged
        If now_edit Then
            Exit Sub
        End If
        now_edit = True

        Dim areaEn As Integer
        If chkAreaEnabledM.Checked = True Then
            areaEn = 1
        Else
            areaEn = 0
        End If
        areaEn = areaEn + valAreaNoM.Value * 65536
        SetUnitData("SetAreaEnabled", areaEn)
        now_edit = False

    End Sub

    ''' <summary>
    ''' Selects the area with tmpAreaNo, reads its flag, and mirrors it onto the checkbox. Only a
    ''' flag of exactly 1 checks the box. The DataIdent is rebuilt with a four-digit area number, so
    ''' area 7 becomes "area_enabled0007".
    ''' </summary>
    Private Sub valAreaNoM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valAreaNoM.ValueChanged
        If now_edit Then
            Exit Sub
        End If
        now_edit = True
        SetUnitData("tmpAreaNo", valAreaNoM.Value)
        Dim areaEn As Integer = UnitDataN("GetAreaEnabled")
        If areaEn = 1 Then
            chkAreaEnabledM.Checked = True
        Else
            chkAreaEnabledM.Checked = False
        End If
        chkAreaEnabledM.DataIdent = "area_enabled" & valAreaNoM.Value.ToString("0000")

        now_edit = False
    End Sub

    ''' <summary>
    ''' Colour-page copy of valAreaNoM_ValueChanged, driving chkAreaEnabledC.
    ''' </summary>
    Private Sub valAreaNoC_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valAreaNoC.ValueChanged
        If now_edit Then
            Exit Sub
        End If
        now_edit = True
        SetUnitData("tmpAreaNo", valAreaNoC.Value)
        Dim areaEn As Integer = UnitDataN("GetAreaEnabled")
        If areaEn = 1 Then
            chkAreaEnabledC.Checked = True
        Else
            chkAreaEnabledC.Checked = False
        End If
        chkAreaEnabledC.DataIdent = "area_enabled" & valAreaNoC.Value.ToString("0000")

        now_edit = False
    End Sub

    ''' <summary>
    ''' After a figure edit, the scan-line setter and reference position are reloaded from the unit
    ''' without raising their change events. autoReference is set to 0 here, whereas
    ''' btnSetStdPos_Click sets it to 1. An empty figure list shows Message1 before the reference
    ''' result and display image are refreshed.
    ''' </summary>
    Private Sub figsetArea_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetArea.FigureChanged

        valsetScanLine.StopChangeEvent = True
        valsetScanLine.Value = UnitDataN("scanLines")
        valsetScanLine.StopChangeEvent = False
        UnitDataN("autoReference") = 0
        StandardSet1.StopChangeEvent = True
        StandardSet1.PositionX = UnitDataN("referencePosX")
        StandardSet1.PositionY = UnitDataN("referencePosY")
        StandardSet1.StopChangeEvent = False
        figsetArea.DataIdentNum_Figure = 0
        If figsetArea.FigCount = 0 Then
            MessageDialog.Show(GetText("Message1"), GetText("MsgboxTitle"))
        End If
        Call RefreshReferenceResult()
        ' Same image choice as chkTransImage_CheckStateChanged: the mask image when checked,
        ' otherwise the first SubNo entry.
        If chkTransImage.Checked = True Then
            imgMain.subNo = SUBNO_MASKIMAGE
        Else
            imgMain.subNo = SubNo(0)
        End If
        imgMain.Refresh()
    End Sub

#End Region

#Region "Level Slide Setting"
    ''' <summary>
    ''' Handles only rdoProj, but it runs on both check and uncheck. On uncheck, the levels reset to
    ''' 50/100 and 20/255 and the limiter is loaded for the mode chosen by rdoEdgeModeM0. On check,
    ''' the single slider is shown in the compact layout.
    ''' </summary>
    Private Sub rdoProj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoProj.CheckedChanged
        If rdoProj.Checked = False Then
            UnitDataN("edgeLevel") = 50
            UnitDataN("edgeLevelUpper") = 100
            UnitDataN("edgeLevelAbs") = 20
            UnitDataN("edgeLevelUpperAbs") = 255
            If rdoEdgeModeM0.Checked = True Then
                limEdgeLevelMono.MinValue = 0
                limEdgeLevelMono.MaxValue = 100
                limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpper")
                limEdgeLevelMono.LowValue = UnitDataN("edgeLevel")
            Else
                limEdgeLevelMono.MinValue = 0
                limEdgeLevelMono.MaxValue = 255
                limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpperAbs")
                limEdgeLevelMono.LowValue = UnitDataN("edgeLevelAbs")
            End If
        Else
            UnitDataN("edgeLevel") = 50
            UnitDataN("edgeLevelAbs") = 20
            If rdoEdgeModeM0.Checked = True Then
                sldEdgeLevelMono.DataIdent = "edgeLevel"
                sldEdgeLevelMono.MinValue = 0
                sldEdgeLevelMono.MaxValue = 100
            Else
                sldEdgeLevelMono.DataIdent = "edgeLevelAbs"
                sldEdgeLevelMono.MinValue = 0
                sldEdgeLevelMono.MaxValue = 255
            End If
            sldEdgeLevelMono.Visible = True
            limEdgeLevelMono.Visible = False
            lblUpperMono.Visible = False
            lblLowerMono.Visible = False
            ' The compact layout is 45 pixels shorter than the one set in rdoDiff_CheckedChanged
            ' (233 vs 278), and both noise groups move up by the same amount.
            grpParameterM.Height = 233
            grpNoiseM.Location = New Point(13, 304)
            grpNoiseCanselM.Location = New Point(13, 453)
        End If
        grpProj.Visible = True
        grpDiff.Visible = False
        ' Both paths request a measurement and redisplay its results.
        UnitDataN("autoMeasure") = 1
        SetMeasureData()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' The two groups are swapped on every change. The range-limiter layout is applied only when
    ''' rdoDiff becomes checked.
    ''' </summary>
    Private Sub rdoDiff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDiff.CheckedChanged
        grpProj.Visible = False
        grpDiff.Visible = True
        If rdoDiff.Checked = True Then
            sldEdgeLevelMono.Visible = False
            limEdgeLevelMono.Visible = True
            lblUpperMono.Visible = True
            lblLowerMono.Visible = True
            grpParameterM.Height = 278
            grpNoiseM.Location = New Point(13, 349)
            grpNoiseCanselM.Location = New Point(13, 498)
        End If
        UnitDataN("autoMeasure") = 1
        SetMeasureData()
        imgMain.Refresh()
    End Sub

    Private Sub chkTransImage_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTransImage.CheckStateChanged
        If chkTransImage.Checked = True Then
            imgMain.subNo = SUBNO_MASKIMAGE
        Else
            imgMain.subNo = SubNo(0)
        End If
    End Sub

#End Region

#Region "Noise Cluster Change"

    ''' <summary>
    ''' Handles both buttons. "Do not" disables the three noise-cut settings. FNC enables them and
    ''' shows either the inlier distance (compMode 0) or the rate (any other compMode). The warning
    ''' is re-evaluated afterward because it depends on compMode.
    ''' </summary>
    Private Sub noiseCluster(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDoNot.CheckedChanged, rdoFNC.CheckedChanged
        If rdoDoNot.Checked = True Then
            valFncRata.Enabled = False
            valBrusacInlierDist.Enabled = False
            chkCompMode.Enabled = False
        ElseIf rdoFNC.Checked = True Then
            valFncRata.Enabled = True
            chkCompMode.Enabled = True
            valBrusacInlierDist.Enabled = True
            If UnitDataN("compMode") = 0 Then
                lblFncRata.Visible = False
                valFncRata.Visible = False
                lblBrusacInlierDist.Visible = True
                valBrusacInlierDist.Visible = True
            Else
                lblFncRata.Visible = True
                valFncRata.Visible = True
                lblBrusacInlierDist.Visible = False
                valBrusacInlierDist.Visible = False
            End If
        End If

        Dim index As Integer = tcNormal.SelectedIndex
        DispWarningMsg(index)

    End Sub


    ''' <summary>
    ''' Mono copy of noiseCluster using the M controls and the same compMode rule.
    ''' </summary>
    Private Sub noiseClusterM(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDoNotM.CheckedChanged, rdoFNCM.CheckedChanged
        If rdoDoNotM.Checked = True Then
            valFncRataM.Enabled = False
            valBrusacInlierDistM.Enabled = False
            chkCompModeM.Enabled = False
        ElseIf rdoFNCM.Checked = True Then
            valFncRataM.Enabled = True
            chkCompModeM.Enabled = True
            valBrusacInlierDistM.Enabled = True
            If UnitDataN("compMode") = 0 Then
                lblFncRataM.Visible = False
                valFncRataM.Visible = False
                lblBrusacInlierDistM.Visible = True
                valBrusacInlierDistM.Visible = True
            Else
                lblFncRataM.Visible = True
                valFncRataM.Visible = True
                lblBrusacInlierDistM.Visible = False
                valBrusacInlierDistM.Visible = False
            End If
        End If
        Dim index As Integer = tcNormal.SelectedIndex
        DispWarningMsg(index)

    End Sub

#End Region

#Region "mono ラジオボタン"

    ''' <summary>
    ''' Skips work while _updateFlag is nonzero or another handler holds now_edit. Otherwise it
    ''' resends the current area's enabled flag in the packed area × 65536 + flag form.
    ''' </summary>
    Private Sub rdoEdgeModeM0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoEdgeModeM0.CheckedChanged
        If _updateFlag <> 0 Then
            Exit Sub
        End If
        If now_edit Then
            Exit Sub
        End If
        now_edit = True
        Dim areaEn As Integer
        If chkAreaEnabledM.Checked = True Then
            areaEn = 1
        Else
            areaEn = 0
        End If
        areaEn = areaEn + valAreaNoM.Value * 65536
        SetUnitData("SetAreaEnabled", areaEn)
        ' now_edit is released before setEdgeLevelSilderData runs, so any area handlers it
        ' triggers are not blocked.
        now_edit = False
        setEdgeLevelSilderData()
    End Sub
    ''' <summary>
    ''' Unlike rdoEdgeModeM0_CheckedChanged, this handler has no _updateFlag or now_edit guard and
    ''' does not resend the area flag.
    ''' </summary>
    Private Sub rdoEdgeModeM1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoEdgeModeM1.CheckedChanged
        setEdgeLevelSilderData()
    End Sub

#End Region

End Class
