' Keeps the measurement form's controls and its stored unit data in step for two lines, chosen by
' the "lineNo" value. UpdateTargetData and the control event handlers read values with UnitDataN
' using keys built from a name plus the line number ("edgeLevel0", "edgeLevel1"). They write user
' changes back through SetUnitData or UnitDataN and then refresh imgMain. IsFigFlag, set by
' figure-mode changes, decides whether a click on the image opens the per-area context menu. That
' menu's title text carries the area number, which the On/Off handlers later parse back. The
' edge-level range setup appears twice, here in UpdateTargetData and in
' rdoMeasureType_CheckedChanged, and the two copies must be changed together.
Option Infer On
Option Strict On

Imports System.Drawing.Drawing2D
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Set Data from Window To Registory
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function UpdateTargetData() As Integer

        'Set Measure Data
        SetMeasureData()

        'Area Enabled
        If Me.rdoLine0.Checked = True Then
            ' The area key is the line prefix plus the display region number padded to four
            ' digits; for example displayRegion0 = 3 reads "lineA_area_enabled0003". Only a stored
            ' 1 checks the box; any other value clears it.
            If Me.UnitDataN("lineA_area_enabled" + Me.UnitDataN("displayRegion0").ToString("0000")) = 1 Then
                Me.chkAreaEnabled.Checked = True
            Else
                Me.chkAreaEnabled.Checked = False
            End If
        Else
            If Me.UnitDataN("lineB_area_enabled" + Me.UnitDataN("displayRegion1").ToString("0000")) = 1 Then
                Me.chkAreaEnabled.Checked = True
            Else
                Me.chkAreaEnabled.Checked = False
            End If
        End If

        'Compate Mode
        If Me.rdoLine0.Checked = True Then
            ' rdoLine0 picks line A's key (compMode0) or line B's key (compMode1), in the same way
            ' as the area block above.
            If Me.UnitDataN("compMode0") = 1 Then
                Me.chkCompMode.Checked = True
            Else
                Me.chkCompMode.Checked = False
            End If
        Else
            If Me.UnitDataN("compMode1") = 1 Then
                Me.chkCompMode.Checked = True
            Else
                Me.chkCompMode.Checked = False
            End If
        End If

        'Edge Level
        If Me.UnitDataN("edgeLevelKind" + Me.UnitDataN("lineNo").ToString) = 0 Then
            ' An edgeLevelKind of 0 means the relative scale: 0 to 100 with a tick every 20. The
            ' slider and range control are bound to the edgeLevel/edgeLevelUpper keys of the
            ' current line, so lineNo = 1 binds "edgeLevel1" and "edgeLevelUpper1".
            Me.sldEdgeLevel.MaxValue = 100
            Me.sldEdgeLevel.MinValue = 0
            Me.sldEdgeLevel.TickFrequency = 20
            Me.sldEdgeLevel.DataIdent = "edgeLevel" + Me.UnitDataN("lineNo").ToString
            Me.limEdgeLevel.MaxValue = 100
            Me.limEdgeLevel.MinValue = 0
            Me.limEdgeLevel.DataIdentUpp = "edgeLevelUpper" + Me.UnitDataN("lineNo").ToString
            Me.limEdgeLevel.DataIdentLow = "edgeLevel" + Me.UnitDataN("lineNo").ToString
            ' The order of the two writes depends on the control's current upper value. If the
            ' stored lower value is below it, the lower value is set first; otherwise the upper
            ' value is set first. This keeps a lower value above the held upper from ever being
            ' written. For example, with the held upper at 40 and stored values 60/90, the upper
            ' becomes 90 before the lower becomes 60.
            If Me.UnitDataN("edgeLevel" + Me.UnitDataN("lineNo").ToString) < Me.limEdgeLevel.UppValue Then
                Me.limEdgeLevel.LowValue = Me.UnitDataN("edgeLevel" + Me.UnitDataN("lineNo").ToString)
                Me.limEdgeLevel.UppValue = Me.UnitDataN("edgeLevelUpper" + Me.UnitDataN("lineNo").ToString)
            Else
                Me.limEdgeLevel.UppValue = Me.UnitDataN("edgeLevelUpper" + Me.UnitDataN("lineNo").ToString)
                Me.limEdgeLevel.LowValue = Me.UnitDataN("edgeLevel" + Me.UnitDataN("lineNo").ToString)
            End If
        Else ' 0<
            ' Any nonzero edgeLevelKind selects the absolute scale. Its maximum is 255 when
            ' GetImageFormat(0) returns 1, and 442 for any other format.
            If GetImageFormat(0) = 1 Then
                Me.sldEdgeLevel.MaxValue = 255
                Me.sldEdgeLevel.MinValue = 0
                Me.limEdgeLevel.MaxValue = 255
                Me.limEdgeLevel.MinValue = 0
            Else
                Me.sldEdgeLevel.MaxValue = 442
                Me.sldEdgeLevel.MinValue = 0
                Me.limEdgeLevel.MaxValue = 442
                Me.limEdgeLevel.MinValue = 0
            End If
            ' In absolute mode the controls are rebound to the "...Abs" keys and the ticks are
            ' spaced 50 apart. The lower/upper write order follows the same rule as in relative
            ' mode.
            Me.sldEdgeLevel.DataIdent = "edgeLevelAbs" + Me.UnitDataN("lineNo").ToString
            Me.limEdgeLevel.DataIdentLow = "edgeLevelAbs" + Me.UnitDataN("lineNo").ToString
            Me.limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs" + Me.UnitDataN("lineNo").ToString
            Me.sldEdgeLevel.TickFrequency = 50
            If Me.UnitDataN("edgeLevelAbs" + Me.UnitDataN("lineNo").ToString) < Me.limEdgeLevel.UppValue Then
                Me.limEdgeLevel.LowValue = Me.UnitDataN("edgeLevelAbs" + Me.UnitDataN("lineNo").ToString)
                Me.limEdgeLevel.UppValue = Me.UnitDataN("edgeLevelUpperAbs" + Me.UnitDataN("lineNo").ToString)
            Else
                Me.limEdgeLevel.UppValue = Me.UnitDataN("edgeLevelUpperAbs" + Me.UnitDataN("lineNo").ToString)
                Me.limEdgeLevel.LowValue = Me.UnitDataN("edgeLevelAbs" + Me.UnitDataN("lineNo").ToString)
            End If
        End If
    End Function

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' DialogResult is set before Close so that the caller sees OK after the form closes.
        DialogResult = Windows.Forms.DialogResult.OK

        'Set Line No
        Dim ln0Type As Integer
        Dim ln0(0) As Integer
        Dim ln1(0) As Integer
        GetUnitFigure(0, ln0Type, ln0)
        GetUnitFigure(2, ln0Type, ln1)

        ' lineNo becomes 0 when the high 16 bits of figure 0's first value are clear. Otherwise it
        ' becomes 1 if figure 2's high bits are clear, and falls back to 0 when neither is clear.
        ' For example, ln0(0) = &H10000 and ln1(0) = 5 give lineNo 1.
        If (ln0(0) And &HFFFF0000) = 0 Then
            SetUnitData("lineNo", 0)
        ElseIf (ln1(0) And &HFFFF0000) = 0 Then
            SetUnitData("lineNo", 1)
        Else
            SetUnitData("lineNo", 0)
        End If

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim Index As Integer

        '*****************************************
        ' Get TabPage Index
        '*****************************************
        Index = Me.tcNormal.SelectedIndex

        ' SelectedIndex is -1 when no tab is selected. Adding a control to another Controls
        ' collection removes it from its old parent, so the shared buttons, image and tool strip
        ' move onto whichever page is shown.
        If Index >= 0 Then
            Me.tcNormal.TabPages(Index).Controls.Add(btnOK)
            Me.tcNormal.TabPages(Index).Controls.Add(btnCancel)
            Me.tcNormal.TabPages(Index).Controls.Add(imgMain)
            Me.tcNormal.TabPages(Index).Controls.Add(imgMainToolStrip)

        End If
        ' Only tabs 0, 1, 3 and 4 take grpLineSelect and set chkSettingShare; any other index
        ' leaves both as they were. Tab 1 binds the share box to "shareSettingColor", while tabs 3
        ' and 4 bind it to "shareSetting".
        Select Case Index
            Case 0
                Me.tcNormal.TabPages(Index).Controls.Add(grpLineSelect)
                Me.chkSettingShare.Visible = False
            Case 1
                Me.tcNormal.TabPages(Index).Controls.Add(grpLineSelect)
                Me.chkSettingShare.Visible = True
                Me.chkSettingShare.DataIdent = "shareSettingColor"
                Me.colsetEdge.ImageWindow = imgMain
                ' The colour-edge controls on this page are enabled only while chkSpec is checked,
                ' as in chkSpec_CheckStateChanged.
                Me.colsetEdge.Enabled = Me.chkSpec.Checked
                Me.grpDetection.Enabled = Me.chkSpec.Checked
                Me.sldColorLevel.Enabled = Me.chkSpec.Checked
            Case 3
                Me.tcNormal.TabPages(Index).Controls.Add(grpLineSelect)
                Me.chkSettingShare.Visible = True
                Me.chkSettingShare.DataIdent = "shareSetting"
                ' The area-number handler is called directly with Nothing for sender and args, so
                ' that the page's area controls are refreshed when it opens.
                Me.valAreaNo_ValueChanged(Nothing, Nothing)
            Case 4
                '*****************************************
                ' Set Page Controls
                '*****************************************
                If Me.rdoProj.Checked = True Then
                    ' The rdoProj choice decides which of grpProj and grpDiff is visible; exactly
                    ' one of the two is shown.
                    Me.grpProj.Visible = True
                    Me.grpDiff.Visible = False
                Else
                    Me.grpProj.Visible = False
                    Me.grpDiff.Visible = True
                End If
                Me.tcNormal.TabPages(Index).Controls.Add(grpLineSelect)
                Me.chkSettingShare.Visible = True
                Me.chkSettingShare.DataIdent = "shareSetting"
                Me.valAreaNo_ValueChanged(Nothing, Nothing)
                Me.rdoSou.Text = Me.GetText("PosMeassure2")
                Me.rdoZet.Text = Me.GetText("Max255Meassure")

        End Select
        '*****************************************
        ' Set Warning Message
        '*****************************************
        DispWarningMsg(Index)

        '*****************************************
        ' Imaging panel seting
        '*****************************************
        Me.imgMain.subNo = SubNo(Index)

    End Sub

    Private Sub figsetArea_FigureChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles figsetArea.FigureChanged

        '*****************************************
        ' Update figure number
        '*****************************************
        Me.valScanLine.DataIdent = "scanLines" + Me.UnitDataN("lineNo").ToString
        Me.figsetArea.DataIdentNum_Figure = CInt(Me.UnitDataN("lineNo")) * 2

        '*****************************************
        ' Clear Auto Reference Pos
        '*****************************************
        Me.UnitDataN("autoReference") = 0
        ' StopChangeEvent is raised around the two position writes and lowered afterwards.
        ' btnSetStdPos_Click uses the same pattern. The reference result is refreshed only after
        ' the flag is cleared.
        Me.stdReferencePos.StopChangeEvent = True
        Me.stdReferencePos.PositionX = Me.UnitDataN("referencePosX")
        Me.stdReferencePos.PositionY = Me.UnitDataN("referencePosY")
        Me.stdReferencePos.StopChangeEvent = False
        RefreshReferenceResult()

        '*****************************************
        ' If no figureation
        '*****************************************
        If Me.figsetArea.FigCount = 0 Then
            ' A warning is shown when the edit leaves no figures, but the handler still goes on to
            ' refresh the image.
            MessageDialog.Show(Me.GetText("Message1"), Me.GetText("MsgboxTitle"))
        End If

        '*****************************************
        ' Update Image Area
        '*****************************************
        Me.imgMain.subNo = SubNo(0)
        Me.imgMain.Refresh()

    End Sub

    Private Sub figsetArea_FigureCanceled(ByVal sender As System.Object, ByVal e As EventArgs) Handles figsetArea.FigureCanceled
        ' Restores the checkbox to the value saved in IsFixScanLine when the figure mode entered
        ' Ready, which undoes a change made during the cancelled edit.
        Me.chkFixScanWidth.Checked = Me.IsFixScanLine

    End Sub

    '*****************************************
    ' Mode change
    '*****************************************
    Private Sub figsetArea_ModeChanged(ByVal sender As System.Object, ByVal e As FigEditModeEventArgs) Handles figsetArea.ModeChanged

        ' Ready mode shows the fix-scan-width box and locks the area, line-select and display
        ' groups. It saves the box state for a later cancel and switches the image to SubNo(7). It
        ' also clears IsFigFlag, so clicks on the image do not open the area menu.
        If e.Mode = FigEditMode.Ready Then
            Me.chkFixScanWidth.Visible = True

            Me.grpAreaSet.Enabled = False
            Me.grpLineSelect.Enabled = False
            Me.grpDisplay.Enabled = False

            Me.IsFixScanLine = Me.chkFixScanWidth.Checked
            Me.imgMain.subNo = Me.SubNo(7)

            Me.IsFigFlag = False
        Else
            ' Every other mode reverses all of this: the groups are unlocked, the image returns to
            ' SubNo(0), and IsFigFlag is set again.
            Me.chkFixScanWidth.Visible = False

            Me.grpAreaSet.Enabled = True
            Me.grpLineSelect.Enabled = True

            Me.imgMain.subNo = Me.SubNo(0)
            Me.grpDisplay.Enabled = True
            Me.IsFigFlag = True
        End If
        Me.imgMain.Refresh()

    End Sub

    Private Sub btnMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasure.Click

        '*****************************************
        ' Measure
        '*****************************************
        Me.UnitDataN("autoMeasure") = 1
        ' autoMeasure is set to 1 before SetMeasureData runs, and the image is redrawn afterwards.
        Me.SetMeasureData()

        '*****************************************
        ' Refresh Images
        '*****************************************
        Me.imgMain.Refresh()

    End Sub

    Private Sub btnSetStdPos_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnSetStdPos.Click
        '*****************************************
        ' Change Flag
        '*****************************************
        Me.UnitDataN("AutoReference") = 1
        ' The stored reference position is pushed into stdReferencePos with StopChangeEvent
        ' raised, in the same way as in figsetArea_FigureChanged. The result and the image are
        ' then redrawn.
        Me.stdReferencePos.StopChangeEvent = True
        Me.stdReferencePos.PositionX = Me.UnitDataN("referencePosX")
        Me.stdReferencePos.PositionY = Me.UnitDataN("referencePosY")
        Me.stdReferencePos.StopChangeEvent = False
        Me.RefreshReferenceResult()
        Me.imgMain.Refresh()

    End Sub

    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp

        Dim selIndex As Integer
        selIndex = Me.tcNormal.SelectedIndex

        ' The area menu is offered only on tab 0 while IsFigFlag is set. The non-short-circuit And
        ' is harmless here because both operands are plain Booleans.
        If selIndex = 0 And Me.IsFigFlag = True Then
            Dim Start As Point
            Dim areaNo As Integer
            ' Only Line A
            Start = Me.imgMain.GetLawPoint(e.X, e.Y)
            ' The clicked image point is packed with X in the high 16 bits and Y in the low 16
            ' bits; for example (10, 20) is stored as 10 * 65536 + 20 = 655380.
            SetUnitData("tmpPointData" + Me.UnitDataN("lineNo").ToString, Start.X * 65536 + Start.Y)
            '*****************************************
            ' Get Area
            '*****************************************
            areaNo = CInt(Me.UnitDataN("Position2AreaNo" + Me.UnitDataN("lineNo").ToString))
            ' Position2AreaNo is read right after the click point is stored. A negative result
            ' means no area was hit, and no menu is shown.
            If areaNo >= 0 Then
                ' The title must hold the area number after a single colon, because the On/Off
                ' handlers split it at ':' and parse the second piece.
                Me.MenuItemTitle.Text = Me.GetText("AREA") + areaNo.ToString
                Me.SetUnitData("tmpAreaNo" + Me.UnitDataN("lineNo").ToString, areaNo)
                If Me.UnitDataN("GetAreaEnabled" + Me.UnitDataN("lineNo").ToString) = 0 Then
                    ' The On/Off check marks mirror GetAreaEnabled for the current line: 0 checks
                    ' Off, and any other value checks On.
                    Me.MenuItemOff.Checked = True
                    Me.MenuItemOn.Checked = False
                Else
                    Me.MenuItemOff.Checked = False
                    Me.MenuItemOn.Checked = True
                End If
                Me.ContextAreaEnabled.Show(Me.imgMain, New Point(e.X, e.Y))
            End If
        End If

    End Sub

    Private Sub MenuItemOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOff.Click
        Dim Title As String
        Dim AreaNo As Integer

        Title = Me.MenuItemTitle.Text
        ' The area number is taken from the text after the first colon of the menu title. A title
        ' without a colon makes the index throw, and text that is not a number makes Integer.Parse
        ' throw.
        AreaNo = Integer.Parse(Title.Split(CChar(":"))(1))
        ' The area number goes in the high 16 bits and the enabled flag in the low bits; for
        ' example, area 3 switched off is stored as 196608.
        SetUnitData("SetAreaEnabled" + Me.UnitDataN("lineNo").ToString, AreaNo * 65536 + 0)
        Me.imgMain.Refresh()
    End Sub

    Private Sub MenuItemOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOn.Click
        Dim Title As String
        Dim AreaNo As Integer

        Title = Me.MenuItemTitle.Text
        AreaNo = Integer.Parse(Title.Split(CChar(":"))(1))
        ' Same packing as the Off item but with the low bits set to 1, so area 3 switched on is
        ' stored as 196609.
        SetUnitData("SetAreaEnabled" + Me.UnitDataN("lineNo").ToString, AreaNo * 65536 + 1)
        Me.imgMain.Refresh()
    End Sub

    Private Sub colsetEdge_ColorExtracted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles colsetEdge.ColorExtracted
        Dim fig(0) As Integer
        Dim lineNo As Integer
        Dim Ret As Integer
        Dim value As Integer
        Dim dev As Integer

        ' Extracted colours are ignored unless colour specification (chkSpec) is checked.
        If Me.chkSpec.Checked = False Then Exit Sub

        '*****************************************
        ' Set Figure
        '*****************************************
        Me.colsetEdge.GetFigureColor(fig)

        lineNo = CInt(Me.UnitDataN("lineNo"))
        If lineNo = 0 Then
            Ret = Me.SetUnitFigure(1, fig)
        Else
            Ret = Me.SetUnitFigure(3, fig)
        End If
        ' Any nonzero return skips updating the colour fields. Only -120 shows a message; other
        ' failure codes are dropped without one.
        If Ret <> 0 Then
            If Ret = -120 Then
                MessageDialog.Show(Me.GetText("Message2"), Me.GetText("MsgboxTitle"), Windows.Forms.MessageBoxButtons.OK)
            End If
        Else
            ' Color and ColorDev are unpacked as &HRRGGBB. For example, &H12AB34 gives R = 18, G =
            ' 171 and B = 52. The masked values are exact multiples of 65536 and 256, so dividing
            ' and converting with CInt gives exact results.
            value = CInt(Me.UnitDataN("Color" & lineNo))
            dev = CInt(Me.UnitDataN("ColorDev" & lineNo))
            Me.colsetEdge.R = CInt((value And &HFF0000) / 65536)
            Me.colsetEdge.G = CInt((value And &HFF00) / 256)
            Me.colsetEdge.B = CInt(value And &HFF)
            Me.colsetEdge.GR = CInt((dev And &HFF0000) / 65536)
            Me.colsetEdge.GG = CInt((dev And &HFF00) / 256)
            Me.colsetEdge.GB = CInt(dev And &HFF)
        End If

    End Sub

    Private Sub chkSpec_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSpec.CheckStateChanged

        '*****************************************
        ' Set Control Enabled
        '*****************************************
        Me.colsetEdge.Enabled = Me.chkSpec.Checked
        Me.grpDetection.Enabled = Me.chkSpec.Checked
        Me.sldColorLevel.Enabled = Me.chkSpec.Checked

        ' The layout branch follows the stored colorSpecification value for the current line, not
        ' chkSpec.Checked. A stored 1 shows the single slider; any other value shows the
        ' lower/upper range control.
        If Me.UnitDataN("colorSpecification" + Me.UnitDataN("lineNo").ToString) = 1 Then
            Me.limEdgeLevel.Visible = False
            Me.lblLower.Visible = False
            Me.lblUpper.Visible = False
            Me.sldEdgeLevel.Visible = True
            Me.grpParameter.Height = 231
            ' The controls are stacked from the top down: each one is placed at the previous
            ' control's Top + Height. The parameter group is then resized to end 5 pixels below
            ' the colour-level slider.
            Me.grpColorDif.Height = Me.sldEdgeLevel.Top + Me.sldEdgeLevel.Height
            Me.lblColorLevel.Location = New Point(9, Me.grpColorDif.Top + Me.grpColorDif.Height)
            Me.sldColorLevel.Location = New Point(18, Me.lblColorLevel.Top + Me.lblColorLevel.Height)
            Me.grpParameter.Height = Me.sldColorLevel.Top + Me.sldColorLevel.Height + 5
            Me.grpNoise.Location = New Point(13, Me.grpParameter.Top + Me.grpParameter.Height)
            Me.grpNoiseCansel.Location = New Point(13, Me.grpNoise.Top + Me.grpNoise.Height)
            ' A Nothing sender marks a direct call. Only a real check-state event resets the edge
            ' levels, to 50 relative and 20 absolute.
            If Not IsNothing(sender) Then
                Me.UnitDataN("edgeLevel" + Me.UnitDataN("lineNo").ToString) = 50
                Me.UnitDataN("edgeLevelAbs" + Me.UnitDataN("lineNo").ToString) = 20
                ' Here rdoSou, not edgeLevelKind, chooses between the relative key with a maximum
                ' of 100 and the absolute key with a maximum of 442.
                If Me.rdoSou.Checked = True Then
                    Me.sldEdgeLevel.DataIdent = "edgeLevel" + Me.UnitDataN("lineNo").ToString
                    Me.sldEdgeLevel.MaxValue = 100
                Else
                    Me.sldEdgeLevel.DataIdent = "edgeLevelAbs" + Me.UnitDataN("lineNo").ToString
                    Me.sldEdgeLevel.MaxValue = 442
                End If
            End If
        Else
            Me.limEdgeLevel.Visible = True
            Me.lblLower.Visible = True
            Me.lblUpper.Visible = True
            Me.sldEdgeLevel.Visible = False
            Me.grpParameter.Height = 275
            Me.grpColorDif.Height = Me.limEdgeLevel.Top + Me.limEdgeLevel.Height
            Me.lblColorLevel.Location = New Point(9, Me.grpColorDif.Top + Me.grpColorDif.Height)
            Me.sldColorLevel.Location = New Point(18, Me.lblColorLevel.Top + Me.lblColorLevel.Height)
            Me.grpParameter.Height = Me.sldColorLevel.Top + Me.sldColorLevel.Height + 5
            Me.grpNoise.Location = New Point(13, Me.grpParameter.Top + Me.grpParameter.Height)
            Me.grpNoiseCansel.Location = New Point(13, Me.grpNoise.Top + Me.grpNoise.Height)
            If Not IsNothing(sender) Then

                ' In range mode the upper values are reset as well, to 100 relative and 442
                ' absolute. In this branch the upper value is always written before the lower.
                Me.UnitDataN("edgeLevel" + Me.UnitDataN("lineNo").ToString) = 50
                Me.UnitDataN("edgeLevelUpper" + Me.UnitDataN("lineNo").ToString) = 100
                Me.UnitDataN("edgeLevelAbs" + Me.UnitDataN("lineNo").ToString) = 20
                Me.UnitDataN("edgeLevelUpperAbs" + Me.UnitDataN("lineNo").ToString) = 442

                If Me.rdoSou.Checked = True Then
                    Me.limEdgeLevel.MinValue = 0
                    Me.limEdgeLevel.MaxValue = 100
                    Me.limEdgeLevel.UppValue = Me.UnitDataN("edgeLevelUpper" + Me.UnitDataN("lineNo").ToString)
                    Me.limEdgeLevel.LowValue = Me.UnitDataN("edgeLevel" + Me.UnitDataN("lineNo").ToString)
                Else
                    Me.limEdgeLevel.MinValue = 0
                    Me.limEdgeLevel.MaxValue = 442
                    Me.limEdgeLevel.UppValue = Me.UnitDataN("edgeLevelUpperAbs" + Me.UnitDataN("lineNo").ToString)
                    Me.limEdgeLevel.LowValue = Me.UnitDataN("edgeLevelAbs" + Me.UnitDataN("lineNo").ToString)
                End If
            End If
        End If

    End Sub

    Private Sub chkSettingShare_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSettingShare.CheckStateChanged
        Dim Index As Integer

        '*****************************************
        ' Set Share Setting Button
        '*****************************************
        Index = Me.tcNormal.SelectedIndex
        ' Tab index 1 writes ShareSettingsColor; every other tab writes ShareSettings. This
        ' matches the DataIdent each tab gives the box in tcNormal_SelectedIndexChanged.
        If Index = 1 Then
            Me.UnitDataN("ShareSettingsColor") = 1
        Else
            Me.UnitDataN("ShareSettings") = 1
        End If
    End Sub

    Private Sub chkAreaEnabled_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAreaEnabled.CheckStateChanged
        If Me.chkAreaEnabled.Checked = True Then
            ' Uses the same area/flag packing as the context menu, but takes the area number from
            ' valAreaNo.
            Me.SetUnitData("SetAreaEnabled" + Me.UnitDataN("lineNo").ToString, Me.valAreaNo.Value * 65536 + 1)
        Else
            Me.SetUnitData("SetAreaEnabled" + Me.UnitDataN("lineNo").ToString, Me.valAreaNo.Value * 65536 + 0)
        End If
    End Sub

    Private Sub chkTransImage_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTransImage.CheckStateChanged

        ' The sub-number table for the current line is rebuilt first, so that SubNo(0) reflects
        ' the new transparency setting.
        Me.SetSubNo(CInt(Me.UnitDataN("lineNo")))
        Me.imgMain.subNo = Me.SubNo(0)

    End Sub

    ''' <summary>
    ''' One handler serves both radio buttons, so switching between them runs it once for each
    ''' button. The body copies the edge-level block of UpdateTargetData, including its lower/upper
    ''' write order.
    ''' </summary>
    Private Sub rdoMeasureType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoZet.CheckedChanged, rdoSou.CheckedChanged
        If Me.UnitDataN("edgeLevelKind" + Me.UnitDataN("lineNo").ToString) = 0 Then
            Me.sldEdgeLevel.MaxValue = 100
            Me.sldEdgeLevel.MinValue = 0
            Me.sldEdgeLevel.DataIdent = "edgeLevel" + Me.UnitDataN("lineNo").ToString
            Me.limEdgeLevel.MaxValue = 100
            Me.limEdgeLevel.MinValue = 0
            Me.limEdgeLevel.DataIdentLow = "edgeLevel" + Me.UnitDataN("lineNo").ToString
            Me.limEdgeLevel.DataIdentUpp = "edgeLevelUpper" + Me.UnitDataN("lineNo").ToString
            Me.sldEdgeLevel.TickFrequency = 20

            If Me.UnitDataN("edgeLevel" + Me.UnitDataN("lineNo").ToString) < Me.limEdgeLevel.UppValue Then
                Me.limEdgeLevel.LowValue = Me.UnitDataN("edgeLevel" + Me.UnitDataN("lineNo").ToString)
                Me.limEdgeLevel.UppValue = Me.UnitDataN("edgeLevelUpper" + Me.UnitDataN("lineNo").ToString)
            Else
                Me.limEdgeLevel.UppValue = Me.UnitDataN("edgeLevelUpper" + Me.UnitDataN("lineNo").ToString)
                Me.limEdgeLevel.LowValue = Me.UnitDataN("edgeLevel" + Me.UnitDataN("lineNo").ToString)
            End If
        Else ' 0<
            ' As in UpdateTargetData, image format 1 caps the absolute scale at 255, and any other
            ' format caps it at 442.
            If GetImageFormat(0) = 1 Then
                Me.sldEdgeLevel.MaxValue = 255
                Me.sldEdgeLevel.MinValue = 0
                Me.limEdgeLevel.MaxValue = 255
                Me.limEdgeLevel.MinValue = 0
            Else
                Me.sldEdgeLevel.MaxValue = 442
                Me.sldEdgeLevel.MinValue = 0
                Me.limEdgeLevel.MaxValue = 442
                Me.limEdgeLevel.MinValue = 0
            End If
            Me.sldEdgeLevel.DataIdent = "edgeLevelAbs" + Me.UnitDataN("lineNo").ToString
            Me.limEdgeLevel.DataIdentLow = "edgeLevelAbs" + Me.UnitDataN("lineNo").ToString
            Me.limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs" + Me.UnitDataN("lineNo").ToString
            Me.sldEdgeLevel.TickFrequency = 50
            If Me.UnitDataN("edgeLevelAbs" + Me.UnitDataN("lineNo").ToString) < Me.limEdgeLevel.UppValue Then
                Me.limEdgeLevel.LowValue = Me.UnitDataN("edgeLevelAbs" + Me.UnitDataN("lineNo").ToString)
                Me.limEdgeLevel.UppValue = Me.UnitDataN("edgeLevelUpperAbs" + Me.UnitDataN("lineNo").ToString)
            Else
                Me.limEdgeLevel.UppValue = Me.UnitDataN("edgeLevelUpperAbs" + Me.UnitDataN("lineNo").ToString)
                Me.limEdgeLevel.LowValue = Me.UnitDataN("edgeLevelAbs" + Me.UnitDataN("lineNo").ToString)
            End If
        End If
    End Sub

End Class
