' Partial form code that loads an edge-position unit's stored settings into the dialog's controls
' and writes user edits back through UnitDataN, then redraws imgMain. UpdateTargetData fills the
' controls from unit data while _updateFlag is 1, which stops the edge-level radio handlers from
' writing back the values being loaded. Two parallel control sets serve colour and mono cameras;
' MonoColor picks which set is bound to the unit keys, and the other set's DataIdent values are
' cleared. When the selected tab changes, the shared buttons and image window move onto the new
' page, and each figure-setting control gets imgMain as its ImageWindow only on its own tab.
Imports FZ_CustomControl
Imports ProcItemForm


Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Reloads every edge-level and position control from unit data and always returns 0. The
    ''' edge-level scale depends on edgeLevelKind and MonoColor: kind 0 binds the relative keys with
    ''' range 0–100; otherwise it binds the absolute keys with range 0–442 for colour or 0–255 for
    ''' mono.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        Const SUB_NO_ROI As Integer = 0
        Dim unitid As Integer
        Dim figdata() As Integer

        ' Set for the whole reload so that setting rdoSou/rdoZet and rdoSouMono/rdoZetMono below
        ' returns early in their CheckedChanged handlers instead of rewriting edgeLevelKind and
        ' the limits.
        _updateFlag = 1

        ' A colourSpecification value of 1 enables the colour-extraction controls. Any other value
        ' disables them.
        If UnitDataN("colorSpecification") = 1 Then
            Me.colsetEdge.Enabled = True
            Me.grpDetection.Enabled = True
            Me.sldColorLevel.Enabled = True
        Else
            Me.colsetEdge.Enabled = False
            Me.grpDetection.Enabled = False
            Me.sldColorLevel.Enabled = False
        End If

        lblXVal.Text = UnitDataN("positionX").ToString("f4")
        lblYVal.Text = UnitDataN("positionY").ToString("f4")

        ' Kind 0 is the relative edge level stored in edgeLevel/edgeLevelUpper. Any other kind is
        ' the absolute level stored in edgeLevelAbs/edgeLevelUpperAbs.
        If UnitDataN("edgeLevelKind") = 0 Then

            If MonoColor = 0 Then
                ' The mono controls are unbound first, so only the colour slider and range stay
                ' tied to the edgeLevel keys.
                Me.sldEdgeLevelMono.DataIdent = ""
                limEdgeLevelMono.DataIdentUpp = ""
                limEdgeLevelMono.DataIdentLow = ""

                Me.sldEdgeLevel.MaxValue = 100
                Me.sldEdgeLevel.MinValue = 0
                Me.sldEdgeLevel.TickFrequency = 20
                Me.sldEdgeLevel.DataIdent = "edgeLevel"

                limEdgeLevel.MaxValue = 100
                limEdgeLevel.MinValue = 0
                limEdgeLevel.DataIdentUpp = "edgeLevelUpper"
                limEdgeLevel.DataIdentLow = "edgeLevel"
                ' The range is written in an order that keeps the lower value at or below the
                ' control's current upper value at each step. If the stored lower value is below
                ' the current upper value, the lower value is set first. Otherwise the upper value
                ' is raised first. For example, if the current upper value is 20 and the stored
                ' values are 50 and 80, the upper value becomes 80 before the lower value becomes
                ' 50.
                If UnitDataN("edgeLevel") < limEdgeLevel.UppValue Then
                    limEdgeLevel.LowValue = UnitDataN("edgeLevel")
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
                Else
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
                    limEdgeLevel.LowValue = UnitDataN("edgeLevel")
                End If

                rdoSou.Checked = True
                rdoZet.Checked = False
            Else
                ' The mirror case for a mono camera: the colour controls are unbound and the mono
                ' slider and range take the edgeLevel keys.
                Me.sldEdgeLevel.DataIdent = ""
                limEdgeLevel.DataIdentUpp = ""
                limEdgeLevel.DataIdentLow = ""
                Me.sldEdgeLevelMono.MaxValue = 100
                Me.sldEdgeLevelMono.MinValue = 0
                Me.sldEdgeLevelMono.TickFrequency = 20
                Me.sldEdgeLevelMono.DataIdent = "edgeLevel"

                limEdgeLevelMono.MaxValue = 100
                limEdgeLevelMono.MinValue = 0
                If UnitDataN("edgeLevel") < limEdgeLevelMono.UppValue Then
                    limEdgeLevelMono.LowValue = UnitDataN("edgeLevel")
                    limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpper")
                Else
                    limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpper")
                    limEdgeLevelMono.LowValue = UnitDataN("edgeLevel")
                End If

                limEdgeLevelMono.DataIdentUpp = "edgeLevelUpper"
                limEdgeLevelMono.DataIdentLow = "edgeLevel"
                rdoSouMono.Checked = True
                rdoZetMono.Checked = False
            End If
        Else
            If MonoColor = 0 Then
                Me.sldEdgeLevelMono.DataIdent = ""
                limEdgeLevelMono.DataIdentUpp = ""
                limEdgeLevelMono.DataIdentLow = ""
                ' The absolute colour scale runs 0–442, while the absolute mono scale below runs
                ' 0–255.
                Me.sldEdgeLevel.MaxValue = 442
                Me.sldEdgeLevel.MinValue = 0
                Me.sldEdgeLevel.TickFrequency = 50
                Me.sldEdgeLevel.DataIdent = "edgeLevelAbs"

                limEdgeLevel.MaxValue = 442
                limEdgeLevel.MinValue = 0
                limEdgeLevel.TickFrequency = 20
                If UnitDataN("edgeLevelAbs") < limEdgeLevel.UppValue Then
                    limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
                Else
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
                    limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
                End If
                limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs"
                limEdgeLevel.DataIdentLow = "edgeLevelAbs"

                rdoSou.Checked = False
                rdoZet.Checked = True
            Else
                Me.sldEdgeLevel.DataIdent = ""
                limEdgeLevel.DataIdentUpp = ""
                limEdgeLevel.DataIdentLow = ""
                Me.sldEdgeLevelMono.MaxValue = 255
                Me.sldEdgeLevelMono.MinValue = 0
                Me.sldEdgeLevelMono.TickFrequency = 50
                Me.sldEdgeLevelMono.DataIdent = "edgeLevelAbs"

                limEdgeLevelMono.MaxValue = 255
                limEdgeLevelMono.MinValue = 0
                limEdgeLevelMono.TickFrequency = 50
                If UnitDataN("edgeLevelAbs") < limEdgeLevelMono.UppValue Then
                    limEdgeLevelMono.LowValue = UnitDataN("edgeLevelAbs")
                    limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpperAbs")
                Else
                    limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpperAbs")
                    limEdgeLevelMono.LowValue = UnitDataN("edgeLevelAbs")
                End If
                limEdgeLevelMono.DataIdentUpp = "edgeLevelUpperAbs"
                limEdgeLevelMono.DataIdentLow = "edgeLevelAbs"

                rdoSouMono.Checked = False
                rdoZetMono.Checked = True
            End If
        End If

        ' The mono-tab position labels get the same four-decimal formatting as lblXVal/lblYVal
        ' above.
        lblXValMono.Text = UnitDataN("positionX").ToString("f4")
        lblYValMono.Text = UnitDataN("positionY").ToString("f4")

        coorsetOutput.CalibrationModeSupport = True
        coorsetOutput.ScrollModeSupport = True

        ' A one-element buffer is passed to GetUnitFigure for the figure of sub number 0.
        ReDim figdata(0)
        GetUnitFigure(SUB_NO_ROI, unitid, figdata)


        imgMain.Refresh()
        ' Cleared only after every control has been set, so later user clicks on the radio buttons
        ' reach their handlers again.
        _updateFlag = 0
        Return 0

    End Function

    ''' <summary>
    ''' Shows the stored reference position as fixed four-decimal text. It is called after the
    ''' reference point is re-synchronised.
    ''' </summary>
    Public Sub RefreshReferenceResult()
        lblOutPutValueX.Text = Format(UnitDataN("beforeScrollRefPosX"), "0.0000")
        lblOutPutValueY.Text = Format(UnitDataN("beforeScrollRefPosY"), "0.0000")
    End Sub



    ''' <summary>
    ''' A refSettingType of 0 shows the direct-reference controls and draws with SUBNO_COMMON. Any
    ''' other value shows only grpRefUnit and switches imgMain to SUBNO_REFPOINT_UNIT.
    ''' </summary>
    Public Sub RefreshRefControl()

        If UnitDataN("refSettingType") = 0.0# Then
            grpReference.Visible = True
            btnMeasureRef.Visible = True
            chkOutPutCoordinate.Visible = True
            grpOutPutValue.Visible = True
            grpRefUnit.Visible = False
            imgMain.subNo = SUBNO_COMMON
        Else
            grpReference.Visible = False
            btnMeasureRef.Visible = False
            chkOutPutCoordinate.Visible = False
            grpOutPutValue.Visible = False
            grpRefUnit.Visible = True
            imgMain.subNo = SUBNO_REFPOINT_UNIT
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Reparents the shared controls onto the chosen page, routes imgMain to that page's figure
    ''' editor, and sets the sub number imgMain draws for. Tabs 3 and 4 also get the profile group
    ''' and the graph-scroll state.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim optIndex As Integer
        Dim unitid As Integer
        Dim figdata() As Integer
        'タブコントロールが選択されたタブページに追加
        optIndex = tcNormal.SelectedIndex
        ' Adding a control that already has a parent moves it in WinForms. So one set of OK/Cancel
        ' buttons, image window and toolstrip follows whichever page is selected.
        If optIndex >= 0 Then
            tcNormal.TabPages(optIndex).Controls.Add(btnOK)
            tcNormal.TabPages(optIndex).Controls.Add(btnCancel)
            tcNormal.TabPages(optIndex).Controls.Add(imgMain)
            tcNormal.TabPages(optIndex).Controls.Add(imgMainToolStrip)
            tcNormal.TabPages(optIndex).Controls.Add(picBtnBG1)
            tcNormal.TabPages(optIndex).Controls.Add(picBtnBG2)


        End If
        ' 範囲設定コントロールの画像ウィンドウ設定
        If optIndex = 0 Then
            ' Only the editor on the visible tab is connected to imgMain: tab 0 gets the model
            ' figure, tab 1 the colour editor and tab 2 the reference setter. The other editors
            ' get Nothing, so they do not act on the shared image.
            figsetModel.ImageWindow = imgMain
        Else
            figsetModel.ImageWindow = Nothing
        End If
        If optIndex = 2 Then
            stdsetReference.ImageWindow = imgMain
        Else
            stdsetReference.ImageWindow = Nothing
        End If
        If optIndex = 1 Then
            colsetEdge.ImageWindow = imgMain
        Else
            colsetEdge.ImageWindow = Nothing
        End If

        If optIndex >= 3 And optIndex <= 4 Then

            If optIndex = 4 Then
                ' On tab 4, the projection group and the differential group are shown one at a
                ' time, chosen by rdoProj.
                If rdoProj.Checked Then
                    grpProj.Visible = True
                    grpDiff.Visible = False
                Else
                    grpProj.Visible = False
                    grpDiff.Visible = True
                End If
            End If

            tcNormal.TabPages(optIndex).Controls.Add(grpProfile)

            chkGraphExpand.Enabled = False
            ReDim figdata(0)
            ' Graph expansion is allowed only when the unit's figure has a nonzero high word in
            ' element 0 and has bit &H40 or &H100 set in element 1. The mask -65536 is &HFFFF0000.
            ' With the expansion box left disabled, ChangeButtonState then disables all four
            ' scroll buttons.
            GetUnitFigure(0, unitid, figdata)
            If figdata(0) And -65536 Then
                If figdata(1) And &H140 Then
                    chkGraphExpand.Enabled = True
                End If
            End If

            ChangeButtonState()
            imgMain.subNo = SUBNO_MEASUREPARAM

        ElseIf optIndex = 2 Then


            ' On the reference tab, the drawing mode follows the reference type: SUBNO_COMMON for
            ' a direct reference, SUBNO_REFPOINT_UNIT otherwise.
            If rdoRefDirectType.Checked Then
                imgMain.subNo = SUBNO_COMMON
            Else
                imgMain.subNo = SUBNO_REFPOINT_UNIT
            End If
        Else
            imgMain.subNo = SUBNO_COMMON


        End If


    End Sub


    ''' <summary>
    ''' Switches between one edge-level slider, used with colour specification, and a lower/upper
    ''' range, used without it, and writes default levels back to unit data. Each switch moves the
    ''' layout by 45 pixels, and the move is relative. The layout stays right because this event
    ''' fires only when the state actually changes, so shrink and grow always alternate.
    ''' </summary>
    Private Sub chkSpec_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSpec.CheckStateChanged
        If chkSpec.Checked Then
            Me.colsetEdge.Enabled = True
            Me.grpDetection.Enabled = True
            Me.sldColorLevel.Enabled = True

            limEdgeLevel.Visible = False
            lblLower.Visible = False
            lblUpper.Visible = False
            sldEdgeLevel.Visible = True

            grpParameter.Height -= 45
            LabelEx10.Top -= 45
            sldColorLevel.Top -= 45
            Me.GroupPanel2.Top -= 45

            ' With colour specification on, only the single levels are reset: 50 relative and 20
            ' absolute.
            UnitDataN("edgeLevel") = 50
            UnitDataN("edgeLevelAbs") = 20

            If rdoSou.Checked Then
                Me.sldEdgeLevel.DataIdent = "edgeLevel"
                Me.sldEdgeLevel.MaxValue = 100


            Else
                Me.sldEdgeLevel.DataIdent = "edgeLevelAbs"
                Me.sldEdgeLevel.MaxValue = 442

            End If

        Else
            Me.colsetEdge.Enabled = False
            Me.grpDetection.Enabled = False
            Me.sldColorLevel.Enabled = False
            limEdgeLevel.Visible = True
            lblLower.Visible = True
            lblUpper.Visible = True
            sldEdgeLevel.Visible = False
            grpParameter.Height += 45
            LabelEx10.Top += 45
            sldColorLevel.Top += 45
            Me.GroupPanel2.Top += 45

            ' Without colour specification, both bounds are reset to the full scale, 50–100
            ' relative and 20–442 absolute. The range control then takes the pair that matches the
            ' current relative/absolute choice.
            UnitDataN("edgeLevel") = 50
            UnitDataN("edgeLevelUpper") = 100
            UnitDataN("edgeLevelAbs") = 20
            UnitDataN("edgeLevelUpperAbs") = 442

            If rdoSou.Checked Then

                limEdgeLevel.MinValue = 0
                limEdgeLevel.MaxValue = 100
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
                limEdgeLevel.LowValue = UnitDataN("edgeLevel")
            Else

                limEdgeLevel.MinValue = 0
                limEdgeLevel.MaxValue = 442
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
                limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
            End If

        End If

        imgMain.Refresh()
    End Sub

    Private Sub numEdgeNo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numEdgeNo.ValueChanged
        imgMain.Refresh()
    End Sub

    Private Sub sldNoiseLevel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldNoiseLevel.ValueChanged
        imgMain.Refresh()
    End Sub

    Private Sub valNoiseWidth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldNoiseLevel.ValueChanged, valNoiseWidth.ValueChanged
        imgMain.Refresh()
    End Sub

    Private Sub sldColorLevel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldColorLevel.ValueChanged
        imgMain.Refresh()
    End Sub

    Private Sub rdoOut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoOut.CheckedChanged
        imgMain.Refresh()
    End Sub
    ''' <summary>
    ''' Acts only when colour specification is on. It sends the extracted colour to unit figure 1
    ''' and, on success, reads back the colour area and the deviation area.
    ''' </summary>
    Private Sub colsetEdge_ColorExtracted(ByVal sender As Object, ByVal e As System.EventArgs) Handles colsetEdge.ColorExtracted
        If chkSpec.Checked Then

            Dim errdata As Integer
            Dim color(0) As Integer
            Dim areaR As Integer
            Dim areaGR As Integer

            colsetEdge.GetFigureColor(color)
            errdata = SetUnitFigure(1, color)

            If errdata = 0 Then

                areaR = UnitDataN("colorArea")
                areaGR = UnitDataN("colorDevArea")

                ' Each area value is packed as &HRRGGBB, and masking and dividing recover the
                ' channels. For example, &H102030 gives R = &H100000/65536 = 16, G = &H2000/256 =
                ' 32 and B = &H30 = 48.
                colsetEdge.R = ((areaR And &HFF0000) / 65536)
                colsetEdge.G = ((areaR And &HFF00) / 256)
                colsetEdge.B = (areaR And &HFF)
                colsetEdge.GR = ((areaGR And &HFF0000) / 65536)
                colsetEdge.GG = ((areaGR And &HFF00) / 256)
                colsetEdge.GB = (areaGR And &HFF)
            ElseIf errdata = -120 Then
                FZ_CustomControl.MessageDialog.Show(GetText("Message3"), GetText("MsgboxTitle"), MessageBoxButtons.OK)

                Exit Sub
            End If

        End If
    End Sub

    Private Sub colsetEdge_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colsetEdge.ValueChanged
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' After the model figure is edited, the figure is checked against the unit's stored figure.
    ''' Then autoReference is set to 0, the reference point is re-synchronised and the graph
    ''' movement is reset before the redraw.
    ''' </summary>
    Private Sub figsetModel_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetModel.FigureChanged
        Dim figdata(0) As Integer
        CheckModelRegister()
        figsetModel.GetFigureData(figdata)

        UnitDataN("autoReference") = 0
        ' StopChangeEvent is held around the position writes, so stdsetReference is updated from
        ' unit data without raising its own change handling in response.
        stdsetReference.StopChangeEvent = True
        stdsetReference.PositionX = UnitDataN("referencePosX")
        stdsetReference.PositionY = UnitDataN("referencePosY")
        stdsetReference.StopChangeEvent = False
        RefreshReferenceResult()
        UnitDataN("graphMove") = 0
        imgMain.Refresh()

    End Sub

    Private Sub numEdgeNoMono_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numEdgeNoMono.ValueChanged
        imgMain.Refresh()
    End Sub

    Private Sub sldNoiseLevelMono_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldNoiseLevelMono.ValueChanged
        imgMain.Refresh()
    End Sub

    Private Sub valNoiseWidthMono_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valNoiseWidthMono.ValueChanged
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Toggles between camera modes. MonoColor 1 pairs with cameraColor 1, and MonoColor 0 pairs
    ''' with cameraColor 2. The button text names the mode a further click switches to.
    ''' </summary>
    Private Sub btnMonoColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMonoColor.Click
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

    ''' <summary>
    ''' Handles both radios, so one user switch runs this twice. Both runs read the same final
    ''' Checked state and write the same values. The rebinding and range order match the colour
    ''' branch of UpdateTargetData, and edgeLevelKind records the new choice.
    ''' </summary>
    Private Sub rdoSou_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoZet.CheckedChanged, rdoSou.CheckedChanged
        ' Skipped while UpdateTargetData sets the radios, so loading does not write back partly
        ' loaded values.
        If _updateFlag = 1 Then
            Exit Sub
        End If

        If rdoSou.Checked Then

            sldEdgeLevel.MaxValue = 100
            sldEdgeLevel.MinValue = 0
            sldEdgeLevel.DataIdent = "edgeLevel"

            limEdgeLevel.MaxValue = 100
            limEdgeLevel.MinValue = 0
            limEdgeLevel.DataIdentLow = "edgeLevel"
            limEdgeLevel.DataIdentUpp = "edgeLevelUpper"
            If UnitDataN("edgeLevel") < limEdgeLevel.UppValue Then
                limEdgeLevel.LowValue = UnitDataN("edgeLevel")
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
            Else
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
                limEdgeLevel.LowValue = UnitDataN("edgeLevel")
            End If

            UnitDataN("edgeLevelKind") = 0
        Else
            sldEdgeLevel.MaxValue = 442
            sldEdgeLevel.MinValue = 0
            sldEdgeLevel.TickFrequency = 50
            sldEdgeLevel.DataIdent = "edgeLevelAbs"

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
    ''' The mono counterpart of rdoSou_CheckedChanged. Its absolute scale tops out at 255 instead of
    ''' 442.
    ''' </summary>
    Private Sub rdoSouMono_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoZetMono.CheckedChanged, rdoSouMono.CheckedChanged

        If _updateFlag = 1 Then
            Exit Sub
        End If

        If rdoSouMono.Checked Then
            sldEdgeLevelMono.MaxValue = 100
            sldEdgeLevelMono.MinValue = 0
            sldEdgeLevelMono.DataIdent = "edgeLevel"

            limEdgeLevelMono.MaxValue = 100
            limEdgeLevelMono.MinValue = 0
            limEdgeLevelMono.DataIdentLow = "edgeLevel"
            limEdgeLevelMono.DataIdentUpp = "edgeLevelUpper"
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

    ''' <summary>
    ''' Turning expansion on or off resets graphMove to 0 and recomputes the scroll buttons.
    ''' </summary>
    Private Sub chkGraphExpand_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGraphExpand.CheckStateChanged
        UnitDataN("graphMove") = 0
        ChangeButtonState()

        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Scroll buttons are live only while expansion is both enabled and checked. At graphOffset 0
    ''' the left pair is disabled, and at graphOffsetMax the right pair is disabled. For example,
    ''' offset 0 with a maximum of 10 leaves only R and RR enabled. A maximum of 0 disables all four
    ''' buttons.
    ''' </summary>
    Private Sub ChangeButtonState()

        If chkGraphExpand.Enabled And chkGraphExpand.Checked Then

            Dim olGOff As Integer
            Dim olGOffM As Integer
            Dim olEL As Boolean
            Dim olLL As Boolean
            Dim olER As Boolean
            Dim olRR As Boolean

            olGOff = UnitDataN("graphOffset")
            olGOffM = UnitDataN("graphOffsetMax")
            olEL = True
            olLL = True
            olER = True
            olRR = True
            If olGOff = 0 Then
                olEL = False
                olLL = False
            End If
            If olGOff = olGOffM Then
                olER = False
                olRR = False
            End If
            btnL.Enabled = olEL
            btnLL.Enabled = olLL
            btnR.Enabled = olER
            btnRR.Enabled = olRR
        Else
            btnL.Enabled = False
            btnLL.Enabled = False
            btnR.Enabled = False
            btnRR.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The four scroll buttons write graphMove codes 0–3: LL 0, L 1, R 2, RR 3. Code 0 is the same
    ''' value the reset paths write.
    ''' </summary>
    Private Sub btnLL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLL.Click
        UnitDataN("graphMove") = 0
        ChangeButtonState()

        imgMain.Refresh()
    End Sub

    Private Sub btnL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnL.Click
        UnitDataN("graphMove") = 1
        ChangeButtonState()

        imgMain.Refresh()
    End Sub

    Private Sub btnR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnR.Click
        UnitDataN("graphMove") = 2
        ChangeButtonState()

        imgMain.Refresh()
    End Sub

    Private Sub btnRR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRR.Click
        UnitDataN("graphMove") = 3
        ChangeButtonState()

        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Toggles between showing every tab and filtering them by tag. While the filter is on,
    ''' tabMenu2 and tabMenu4 carry COLOR and tabMenu5 carries MONO. The button text names the
    ''' action a further click performs.
    ''' </summary>
    Private Sub btnDispAllTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispAllTab.Click
        dispAllTab = Not dispAllTab
        If dispAllTab Then
            btnDispAllTab.Text = "全タブ表示解除"
            tabMenu2.Tag = ""
            tabMenu4.Tag = ""
            tabMenu5.Tag = ""
        Else
            btnDispAllTab.Text = "全タブ表示"
            tabMenu2.Tag = "COLOR"
            tabMenu4.Tag = "COLOR"

            tabMenu5.Tag = "MONO"
        End If
        ' tsbNormal is cleared and then given tcNormal again, so it is handed the tab control
        ' afresh with the new tags in place.
        tsbNormal.TabControl = Nothing

        tsbNormal.TabControl = tcNormal

    End Sub

    ''' <summary>
    ''' Compares the figure held by figsetModel with the unit's figure for sub number 0. If they
    ''' differ, figsetModel is restored from the unit's figure.
    ''' </summary>
    Private Sub CheckModelRegister()
        Dim figdata() As Integer
        Dim sameFlag As Boolean
        Dim No As Integer
        Dim num As Integer
        Dim figI() As Integer
        Dim unID As Integer
        Dim modelcode As Integer
        Dim i As Integer

        ReDim figdata(0)
        figsetModel.GetFigureData(figdata)

        ReDim figI(0)
        GetUnitFigure(0, unID, figI)
        sameFlag = True

        ' The low 16 bits of element 0 hold the model code. Equal codes mean Ceiling(code/4)
        ' leading elements are compared. For example, code 6 compares elements 0 and 1, and code 0
        ' compares none and counts as a match.
        No = figdata(0) And &HFFFF
        modelcode = figI(0) And &HFFFF

        If No = modelcode Then
            num = Math.Ceiling(modelcode / 4)

            For i = 0 To num - 1
                If figdata(i) <> figI(i) Then
                    sameFlag = False
                    Exit For
                End If
            Next i
        Else
            sameFlag = False

        End If

        ' sameFlag False means a mismatch. figsetModel is then reset to the unit's figure, and
        ' Message2 is shown.
        If sameFlag = False Then
            figsetModel.SetFigureData(figI)
            MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the reference position from unit data after setting autoReference to 0, with
    ''' stdsetReference's change events held off. The same sequence runs after a figure change.
    ''' </summary>
    Private Sub btnMeasureRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureRef.Click
        UnitDataN("autoReference") = 0
        stdsetReference.StopChangeEvent = True

        stdsetReference.PositionX = UnitDataN("referencePosX")
        stdsetReference.PositionY = UnitDataN("referencePosY")

        stdsetReference.StopChangeEvent = False
        RefreshReferenceResult()
        imgMain.Refresh()
    End Sub

    Private Sub chkCounterclockwise_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        imgMain.Refresh()
    End Sub

    Private Sub chkMonoCounterclockwise_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs)
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Arms the graph-background toggle, but only on tabs 3 and 4. Once set, bBackGFlg is never
    ''' cleared in this code.
    ''' </summary>
    Private Sub picBtnBG1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBtnBG1.Click
        Dim optIndex As Integer

        optIndex = tcNormal.SelectedIndex
        If optIndex = 3 Or optIndex = 4 Then
            bBackGFlg = True
        Else
            Exit Sub


        End If
    End Sub

    ''' <summary>
    ''' Flips the graph background between 1 and 0 on tabs 3 and 4, and only after picBtnBG1 has
    ''' armed it. The local bBackGFlgOnOff state decides the value written.
    ''' </summary>
    Private Sub picBtnBG2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBtnBG2.Click
        Dim optIndex As Integer

        optIndex = tcNormal.SelectedIndex
        If (optIndex = 3 Or optIndex = 4) And bBackGFlg Then
            bBackGFlgOnOff = Not bBackGFlgOnOff
            If bBackGFlgOnOff Then
                UnitDataN("graphBackground") = 1
            Else
                UnitDataN("graphBackground") = 0
            End If
            imgMain.Refresh()
        Else

            Exit Sub


        End If

    End Sub

    ''' <summary>
    ''' Shared by both measure buttons. It sets autoMeasure to 0 and then refreshes both the colour
    ''' and the mono position labels with four decimals.
    ''' </summary>
    Private Sub btnMeassureMono_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeassure.Click, btnMeassureMono.Click
        UnitDataN("autoMeasure") = 0
        lblXVal.Text = UnitDataN("positionX").ToString("f4")
        lblYVal.Text = UnitDataN("positionY").ToString("f4")

        lblXValMono.Text = UnitDataN("positionX").ToString("f4")
        lblYValMono.Text = UnitDataN("positionY").ToString("f4")

    End Sub

    ''' <summary>
    ''' Stores the current model figure into unit figure 0 when the counter-clockwise option
    ''' changes. A figure whose element 0 has a zero high word is not stored, and the method returns
    ''' before anything else runs.
    ''' </summary>
    Private Sub chkCounterclockwise_CheckStateChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCounterclockwise.CheckStateChanged
        Dim figdata() As Integer
        ReDim figdata(0)
        figsetModel.GetFigureData(figdata)
        If (figdata(0) And &HFFFF0000) = 0 Then
            Exit Sub
        End If
        ' The write comes before CheckModelRegister, so the check compares against the newly
        ' stored figure. After that, the reference point and graph movement are re-synchronised as
        ' in figsetModel_FigureChanged.
        SetUnitFigure(0, figdata)
        CheckModelRegister()

        figsetModel.GetFigureData(figdata)

        stdsetReference.StopChangeEvent = True
        stdsetReference.PositionX = UnitDataN("referencePosX")
        stdsetReference.PositionY = UnitDataN("referencePosY")
        stdsetReference.StopChangeEvent = False
        UnitDataN("graphMove") = 0

        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' The area parameters are locked while a figure is being edited and unlocked in every other
    ''' mode.
    ''' </summary>
    Private Sub figsetModel_ModeChanged(ByVal sender As System.Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetModel.ModeChanged
        If e.Mode = FZ_CustomControl.FigEditMode.Editing Then
            grpAreaPara.Enabled = False
        Else
            grpAreaPara.Enabled = True

        End If
    End Sub

End Class
