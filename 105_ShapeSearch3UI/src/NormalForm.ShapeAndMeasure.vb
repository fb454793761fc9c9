' Event handlers for a shape-search settings form: choosing the model shape, sizing its outer and
' middle (masked) parts, registering the model, saving the input image, colour-based model
' extraction, positioning display options and memory-error labels. Most handlers read the stored
' setting back through UnitDataN or GetUnitData rather than the control's own value, and use it to
' enable, clamp or mirror related controls. Nearly every change to a model setting shows
' lblModelRegWarnMsg. In this file, only a successful registration whose figure check passes hides
' it again. The X/Y mirroring runs one way, from the X handlers into the Y controls.
Option Strict Off
Option Explicit On

Imports ProcItemForm
Imports FZ_FormBaseXP
Imports FZ_CustomControlXP

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " 作成したモデル画像から再登録する場合 "
    ''' <summary>
    ''' Shows the diamond settings group and hides the cross, circle and rectangle groups.
    ''' </summary>
    Private Sub rdoDiamond_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDiamond.CheckedChanged
        ' These eight size labels are shared by several shape groups, and a WinForms control has
        ' only one parent. Adding them here moves them out of whichever group held them last.
        grpDiamond.Controls.Add(lblOutSide)
        grpDiamond.Controls.Add(lblOutLen)
        grpDiamond.Controls.Add(lblOutLenX)
        grpDiamond.Controls.Add(lblOutLenY)
        grpDiamond.Controls.Add(lblMidSide)
        grpDiamond.Controls.Add(lblMidLen)
        grpDiamond.Controls.Add(lblMidLenX)
        grpDiamond.Controls.Add(lblMidLenY)
        ' Only the two Y labels are repositioned because the diamond group's layout places them
        ' differently from the group the labels came from.
        lblOutLenY.Location = New Point(50, 57)
        lblMidLenY.Location = New Point(50, 128)
        grpCross.Visible = False
        grpCircle.Visible = False
        grpRectangle.Visible = False
        grpDiamond.Visible = True

        ' Changing the shape invalidates the registered model, so the re-registration warning is
        ' shown.
        lblModelRegWarnMsg.Visible = True
    End Sub
#End Region

#Region " 作成したモデルのマスク部設定"
    ''' <summary>
    ''' Enables the middle-part size inputs only while chkMidEmpty is checked.
    ''' </summary>
    Private Sub chkMidEmpty_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMidEmpty.CheckStateChanged
        ' With equal X/Y on, every Y input stays disabled whatever the mask state, because its
        ' value is copied from X.
        If chkCrossEqualXY.Checked = True Then
            valCrossMidLenX.Enabled = chkMidEmpty.Checked
            valCrossMidLenY.Enabled = False
            valCrossMidWidX.Enabled = chkMidEmpty.Checked
            valCrossMidWidY.Enabled = False
            valRectangleMidLenX.Enabled = chkMidEmpty.Checked
            valRectangleMidLenY.Enabled = False
            valDiamondMidLenX.Enabled = chkMidEmpty.Checked
            valDiamondMidLenY.Enabled = False
            ' The circle has a single radius and no X/Y pair, so both branches treat it the same
            ' way.
            valCircleMidRadius.Enabled = chkMidEmpty.Checked
        Else
            valCrossMidLenX.Enabled = chkMidEmpty.Checked
            valCrossMidLenY.Enabled = chkMidEmpty.Checked
            valCrossMidWidX.Enabled = chkMidEmpty.Checked
            valCrossMidWidY.Enabled = chkMidEmpty.Checked
            valRectangleMidLenX.Enabled = chkMidEmpty.Checked
            valRectangleMidLenY.Enabled = chkMidEmpty.Checked
            valDiamondMidLenX.Enabled = chkMidEmpty.Checked
            valDiamondMidLenY.Enabled = chkMidEmpty.Checked
            valCircleMidRadius.Enabled = chkMidEmpty.Checked
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub
#End Region

#Region " モデル登録中にEqualXYの変化に対処 "
    ''' <summary>
    ''' Shared by all three equal-X/Y check boxes, so ticking the box in any shape group updates all
    ''' three from the one stored "equalXY" value.
    ''' </summary>
    Private Sub chkEqualXY_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCrossEqualXY.CheckStateChanged, chkRectangleEqualXY.CheckStateChanged, chkDiamondEqualXY.CheckStateChanged
        ' Setting Checked on a sibling box raises its CheckStateChanged, which re-enters this
        ' handler. The re-entry writes the same stored values again, so the calls settle after at
        ' most one extra pass per box.
        chkCrossEqualXY.Checked = UnitDataN("equalXY")
        chkRectangleEqualXY.Checked = UnitDataN("equalXY")
        chkDiamondEqualXY.Checked = UnitDataN("equalXY")
        ' When equal X/Y is stored as 1, each Y value is overwritten with the stored X value and
        ' locked. For example, crossOutLenX = 40 sets valCrossOutLenY to 40 and disables it.
        If UnitDataN("equalXY") = 1 Then
            valCrossOutLenY.Value = UnitDataN("crossOutLenX")
            valCrossOutWidY.Value = UnitDataN("crossOutWidX")
            valCrossMidLenY.Value = UnitDataN("crossMidLenX")
            valCrossMidWidY.Value = UnitDataN("crossMidWidX")
            valRectangleOutLenY.Value = UnitDataN("rectangleOutLenX")
            valRectangleMidLenY.Value = UnitDataN("rectangleMidLenX")
            valDiamondOutLenY.Value = UnitDataN("diamondOutLenX")
            valDiamondMidLenY.Value = UnitDataN("diamondMidLenX")
            valCrossOutLenY.Enabled = False
            valCrossOutWidY.Enabled = False
            valCrossMidLenY.Enabled = False
            valCrossMidWidY.Enabled = False
            valRectangleOutLenY.Enabled = False
            valRectangleMidLenY.Enabled = False
            valDiamondOutLenY.Enabled = False
            valDiamondMidLenY.Enabled = False
        Else
            ' The outer Y inputs are always editable when X/Y are independent, but the middle Y
            ' inputs also depend on the mask check box.
            valCrossOutLenY.Enabled = True
            valCrossOutWidY.Enabled = True
            valRectangleOutLenY.Enabled = True
            valDiamondOutLenY.Enabled = True
            valCrossMidLenY.Enabled = chkMidEmpty.Checked
            valCrossMidWidY.Enabled = chkMidEmpty.Checked
            valRectangleMidLenY.Enabled = chkMidEmpty.Checked
            valDiamondMidLenY.Enabled = chkMidEmpty.Checked
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub
#End Region

#Region "モデル登録中にモデル画像保存の設定変化に対処"
    ''' <summary>
    ''' Keeps the two save-model-image check boxes on different panels in step with the single
    ''' stored "saveModelimage" flag. Setting one box re-enters this handler through the other box.
    ''' </summary>
    Private Sub chkSaveModelImage_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveModelImage.CheckStateChanged, chkSaveModelImage2.CheckStateChanged
        chkSaveModelImage.Checked = UnitDataN("saveModelimage")
        chkSaveModelImage2.Checked = UnitDataN("saveModelimage")
    End Sub
#End Region

    ''' <summary>
    ''' Keeps the cross middle length within the outer length. For example, with outer X reduced to
    ''' 30 and a stored middle X of 35, the middle maximum becomes 30 and the middle value is pulled
    ''' down to 30.
    ''' </summary>
    Private Sub valCrossOutLenX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCrossOutLenX.ValueChanged
        ' MaxValue is updated before the clamp so that the new middle value cannot exceed the
        ' limit.
        valCrossMidLenX.MaxValue = UnitDataN("crossOutLenX")
        ' Compares the control's current value with the stored middle length, and only lowers the
        ' middle value. Growing the outer length never enlarges the middle part.
        If valCrossOutLenX.Value < UnitDataN("crossMidLenX") Then
            valCrossMidLenX.Value = UnitDataN("crossOutLenX")
        End If
        ' With equal X/Y, Y follows X. Assigning valCrossOutLenY raises its ValueChanged handler,
        ' which then clamps the middle Y length in the same way.
        If UnitDataN("equalXY") = 1 Then
            valCrossOutLenY.Value = UnitDataN("crossOutLenX")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Clamps the middle Y length to the outer Y length. It does not copy back into X, because
    ''' mirroring runs only from X to Y.
    ''' </summary>
    Private Sub valCrossOutLenY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCrossOutLenY.ValueChanged
        valCrossMidLenY.MaxValue = UnitDataN("crossOutLenY")
        If valCrossOutLenY.Value < UnitDataN("crossMidLenY") Then
            valCrossMidLenY.Value = UnitDataN("crossOutLenY")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Same clamp-and-mirror rule as the outer length, applied to the cross arm width and its
    ''' middle width.
    ''' </summary>
    Private Sub valCrossOutWidX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCrossOutWidX.ValueChanged
        valCrossMidWidX.MaxValue = UnitDataN("crossOutWidX")
        If valCrossOutWidX.Value < UnitDataN("crossMidWidX") Then
            valCrossMidWidX.Value = UnitDataN("crossOutWidX")
        End If
        If UnitDataN("equalXY") = 1 Then
            valCrossOutWidY.Value = UnitDataN("crossOutWidX")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Width counterpart of the outer Y handler: it only clamps the middle Y width.
    ''' </summary>
    Private Sub valCrossOutWidY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCrossOutWidY.ValueChanged
        valCrossMidWidY.MaxValue = UnitDataN("crossOutWidY")
        If valCrossOutWidY.Value < UnitDataN("crossMidWidY") Then
            valCrossMidWidY.Value = UnitDataN("crossOutWidY")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Mirrors the middle X length into Y under equal X/Y. Here the value comes from UnitDataN, not
    ''' from the control.
    ''' </summary>
    Private Sub valCrossMidLenX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCrossMidLenX.ValueChanged
        If UnitDataN("equalXY") = 1 Then
            valCrossMidLenY.Value = UnitDataN("crossMidLenX")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Width counterpart of the middle length mirroring.
    ''' </summary>
    Private Sub valCrossMidWidX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCrossMidWidX.ValueChanged
        If UnitDataN("equalXY") = 1 Then
            valCrossMidWidY.Value = UnitDataN("crossMidWidX")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' The circle has one outer radius, so it has only the clamp and no X/Y mirroring.
    ''' </summary>
    Private Sub valCircleOutRadius_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCircleOutRadius.ValueChanged
        valCircleMidRadius.MaxValue = UnitDataN("circleOutRadius")
        If valCircleOutRadius.Value < UnitDataN("circleMidRadius") Then
            valCircleMidRadius.Value = UnitDataN("circleOutRadius")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Rectangle version of the clamp-then-mirror sequence used for the cross outer length.
    ''' </summary>
    Private Sub valRectangleOutLenX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valRectangleOutLenX.ValueChanged
        valRectangleMidLenX.MaxValue = UnitDataN("rectangleOutLenX")
        If valRectangleOutLenX.Value < UnitDataN("rectangleMidLenX") Then
            valRectangleMidLenX.Value = UnitDataN("rectangleOutLenX")
        End If
        If UnitDataN("equalXY") = 1 Then
            valRectangleOutLenY.Value = UnitDataN("rectangleOutLenX")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Clamps the rectangle middle Y length to the outer Y length.
    ''' </summary>
    Private Sub valRectangleOutLenY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valRectangleOutLenY.ValueChanged
        valRectangleMidLenY.MaxValue = UnitDataN("rectangleOutLenY")
        If valRectangleOutLenY.Value < UnitDataN("rectangleMidLenY") Then
            valRectangleMidLenY.Value = UnitDataN("rectangleOutLenY")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Copies the rectangle middle X length into Y when equal X/Y is on.
    ''' </summary>
    Private Sub valRectangleMidLenX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valRectangleMidLenX.ValueChanged
        If UnitDataN("equalXY") = 1 Then
            valRectangleMidLenY.Value = UnitDataN("rectangleMidLenX")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Diamond version of the clamp-then-mirror sequence.
    ''' </summary>
    Private Sub valDiamondOutLenX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDiamondOutLenX.ValueChanged
        valDiamondMidLenX.MaxValue = UnitDataN("diamondOutLenX")
        If valDiamondOutLenX.Value < UnitDataN("diamondMidLenX") Then
            valDiamondMidLenX.Value = UnitDataN("diamondOutLenX")
        End If
        If UnitDataN("equalXY") = 1 Then
            valDiamondOutLenY.Value = UnitDataN("diamondOutLenX")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Clamps the diamond middle Y length to the outer Y length.
    ''' </summary>
    Private Sub valDiamondOutLenY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDiamondOutLenY.ValueChanged
        valDiamondMidLenY.MaxValue = UnitDataN("diamondOutLenY")
        If valDiamondOutLenY.Value < UnitDataN("diamondMidLenY") Then
            valDiamondMidLenY.Value = UnitDataN("diamondOutLenY")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Copies the diamond middle X length into Y when equal X/Y is on.
    ''' </summary>
    Private Sub valDiamondMidLenX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDiamondMidLenX.ValueChanged
        If UnitDataN("equalXY") = 1 Then
            valDiamondMidLenY.Value = UnitDataN("diamondMidLenX")
        End If

        lblModelRegWarnMsg.Visible = True
    End Sub


    ''' <summary>
    ''' Saving an image is offered only while the input image is not the one being displayed.
    ''' </summary>
    Private Sub chkShowInputImage_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowInputImage.CheckStateChanged
        btnImageSave.Enabled = Not chkShowInputImage.Checked
    End Sub

    ''' <summary>
    ''' Lets the user pick a .bmp target, asks before overwriting an existing file, and then passes
    ''' the path to the unit as "saveImageFile".
    ''' </summary>
    Private Sub btnImageSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImageSave.Click
        Using fs As New FZ_CustomControl.FileExplorer
            ' A single filter entry, so index 0 is the only choice.
            fs.Filter = GetText("ImageFile") + "|*.bmp"
            fs.Text = GetText("ImageSave")
            fs.FilterIndex = 0
            ' ModeOpen False puts the explorer into save mode, so a name that does not exist yet
            ' can be entered.
            fs.ModeOpen = False
            fs.ExSupportFolder = New String() {"RAMDISK"}
            fs.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Root)
            If fs.ShowDialog() = DialogResult.OK Then
                ' The folder and file name are joined with a backslash to form the full path
                ' handed to the unit.
                Dim sPath As String = fs.SelectedFolder + "\" + fs.SelectedFile
                Dim fileinfo As New System.IO.FileInfo(sPath)
                If fileinfo.Exists Then
                    Dim msg As String = GetText("OverwriteMessage1") + vbCrLf + GetText("OverwriteMessage2")
                    Dim res As DialogResult = FZ_CustomControl.MessageDialog.Show(msg, GetText("OverwriteTitle"), MessageBoxButtons.YesNo)
                    ' Declining the overwrite leaves without writing anything.
                    If res = DialogResult.No Then
                        fs.Dispose()
                        Exit Sub
                    End If
                End If
                ' A non-zero return is treated as a failed save and reported. Zero shows nothing.
                Dim ret As Integer = SetUnitData("saveImageFile", sPath)
                If ret <> 0 Then
                    FZ_CustomControl.MessageDialog.Show(GetText("FailedSaveFile"), GetText("MsgboxTitle"),
                                                        MessageBoxButtons.OK)
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Registers the model through SetUnitData("modelRegist"). On failure, the stored
    ''' "modelRegistorResult" chooses between the memory-error message and the generic error
    ''' message.
    ''' </summary>
    Private Sub btnRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegist.Click
        ' A return of 0 means the model registered. Only then are the reference points, model
        ' image controls and levels reset, and the warnings cleared if the figure check passes.
        If SetUnitData("modelRegist", 0) = 0 Then
            Dim retval As Boolean
            ' The figure check runs before the resets, and its result alone decides whether the
            ' warnings are cleared. The resets run either way.
            retval = CheckFigureRegisterModel()
            resetRefPoints()
            resetGrpModelImageControl()
            resetEdgeLevelModel()
            resetSubPixelLevel()

            If retval Then
                lblModelRegWarnMsg.Visible = False
                lblModelRegWarnMsg2.Visible = False
                ' Clearing the figure caution text together with both warning labels leaves the
                ' model panel without any stale warning.
                figsetModel.CautionMessage = ""
            End If


        ElseIf UnitDataN("modelRegistorResult") = ERROR_MEMORY Then
            ' The memory error has a dedicated four-line message; every other failure code falls
            ' through to the generic one.
            Dim Text As String = GetText("MessageModelErrorMemory1") + vbCrLf + GetText("MessageModelErrorMemory2") + vbCrLf + GetText("MessageModelErrorMemory3") + vbCrLf + GetText("MessageModelErrorMemory4")
            Dim Title As String = GetText("MsgboxTitle")
            FZ_CustomControl.MessageDialog.Show(Text, Title, MessageBoxButtons.OK)
        Else 'それ以外のエラー時
            FZ_CustomControl.MessageDialog.Show(GetText("MessageModelRegisterError"), GetText("MsgboxTitle"), _
                                                MessageBoxButtons.OK)

        End If
        ' The image is redrawn on every branch so that the display reflects the outcome, whether
        ' it succeeded or failed.
        imgMain.Refresh()
    End Sub

    Private Sub stdsetMidPosition_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles stdsetMidPosition.ValueChanged
        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' After the change, the stored "frontViewValue" is read back and copied into the duplicate
    ''' control on the other panel.
    ''' </summary>
    Private Sub numFrontViewValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numFrontViewValue.ValueChanged
        lblModelRegWarnMsg.Visible = True

        Dim val As Double
        GetUnitData("frontViewValue", val)
        numFrontViewValue2.Value = val
    End Sub
    ''' <summary>
    ''' Same read-back and mirroring for the background value.
    ''' </summary>
    Private Sub numBackViewValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numBackViewValue.ValueChanged
        lblModelRegWarnMsg.Visible = True

        Dim val As Double
        GetUnitData("backViewValue", val)
        numBackViewValue2.Value = val
    End Sub

    Private Sub valOffset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valOffset.ValueChanged
        lblModelRegWarnMsg.Visible = True
    End Sub

    Private Sub valSmoothCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valSmoothCount.ValueChanged
        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' The Y-side and radius middle handlers only raise the warning. They have no mirroring because
    ''' they are the targets of the X-side copies.
    ''' </summary>
    Private Sub valCrossMidLenY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCrossMidLenY.ValueChanged
        lblModelRegWarnMsg.Visible = True
    End Sub
    Private Sub valCrossMidWidY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCrossMidWidY.ValueChanged
        lblModelRegWarnMsg.Visible = True
    End Sub
    Private Sub valCircleMidRadius_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCircleMidRadius.ValueChanged
        lblModelRegWarnMsg.Visible = True
    End Sub
    Private Sub valRectangleMidLenY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valRectangleMidLenY.ValueChanged
        lblModelRegWarnMsg.Visible = True
    End Sub
    Private Sub valDiamondMidLenY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDiamondMidLenY.ValueChanged
        lblModelRegWarnMsg.Visible = True
    End Sub

#Region " 位置決め演算設定"
    ''' <summary>
    ''' Both radio buttons share one handler, so it runs for the one that turns off as well as the
    ''' one that turns on.
    ''' </summary>
    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoRefUnitType.CheckedChanged, rdoRefDirectType.CheckedChanged
        RefreshRefControl()
    End Sub
    Private Sub rdoDetDirectType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDetUnitType.CheckedChanged, rdoDetDirectType.CheckedChanged
        ' Exactly one of the direct-position group and the unit-reference group is visible, chosen
        ' by the direct radio button.
        If rdoDetDirectType.Checked Then
            grpPos.Visible = True
            grpDetUnit.Visible = False
        Else
            grpPos.Visible = False
            grpDetUnit.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Moving the reference position or the angle scroll bar recomputes the displayed reference
    ''' result.
    ''' </summary>
    Private Sub stdsetRefPos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stdsetRefPos.ValueChanged
        RefreshReferenceResult()
    End Sub

    Private Sub vscAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscAngle.ValueChanged
        RefreshReferenceResult()
    End Sub

    ''' <summary>
    ''' The overlay percentage and its display option can be used only while overlay-area checking
    ''' is on.
    ''' </summary>
    Private Sub setOverLayArea_Enable()
        valOverlayAreaPer.Enabled = chkOverlayArea.Checked
        chkDispOverlayArea.Enabled = chkOverlayArea.Checked
    End Sub

    Private Sub chkOverlayArea_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOverlayArea.CheckStateChanged
        setOverLayArea_Enable()
    End Sub

    ''' <summary>
    ''' The re-sort condition can be chosen only when re-sorting is enabled.
    ''' </summary>
    Private Sub chkIsReSort_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIsReSort.CheckStateChanged
        cmbReSortCondition.Enabled = chkIsReSort.Checked

    End Sub

    ''' <summary>
    ''' Both image-kind check boxes update the image sub-number through setImageSubNo.
    ''' </summary>
    Private Sub cmbImageKind_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkImageKind.CheckStateChanged, chkImageKind2.CheckStateChanged
        setImageSubNo()
    End Sub
    Private Sub chkMeasEdgeAuto_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMeasEdgeAuto.CheckStateChanged
        ' The manual edge-level slider is usable only when the stored auto flag is 0. Any other
        ' value locks it.
        If UnitDataN("edgeLevelMeasAuto") = 0 Then
            sldEdgeLevelMeas.Enabled = True
        Else
            sldEdgeLevelMeas.Enabled = False
        End If
    End Sub
    Private Sub chkModelEdgeAuto_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkModelEdgeAuto.CheckStateChanged
        ' Same rule for the model edge level: automatic mode disables the slider.
        If UnitDataN("edgeLevelModelAuto") = 0 Then
            sldEdgeLevelModel.Enabled = True
        Else
            sldEdgeLevelModel.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Swaps in the detailed-conditions panel and disables the edge-image display box while it is
    ''' shown. setImageSubNo runs after the switch, as it does in the back button.
    ''' </summary>
    Private Sub btnMeasureDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasureDetail.Click
        GroupPanel2.Visible = False
        grpDetailCondition.Visible = True

        chkEispDdgeImage.Enabled = False
        setImageSubNo()

    End Sub

    ''' <summary>
    ''' Reverses the detail switch, re-enabling the edge-image display box.
    ''' </summary>
    Private Sub btnMeasureBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasureBack.Click
        GroupPanel2.Visible = True
        grpDetailCondition.Visible = False

        chkEispDdgeImage.Enabled = True
        setImageSubNo()
    End Sub
#End Region

    Private Sub ValueSetControl1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ValueSetControl1.ValueChanged
        lblModelRegWarnMsg.Visible = True
    End Sub

#Region " 画像の色指定抽出"
    ''' <summary>
    ''' Enters colour-setting mode: it hides model creation and input-type controls, shows the
    ''' colour panel and disables the display, re-register and delete model buttons.
    ''' </summary>
    Private Sub btnColorSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorSet.Click
        stdsetMidPosition.Visible = False
        stdsetMidPosition.Enabled = False
        grpModelCreate.Visible = False
        ColorSetCreateImage.Enabled = True
        grpInputType.Visible = False

        Dim backView As Double
        Dim frontView As Double
        grpColorSet.Visible = True
        GetUnitData("frontViewValue", frontView)
        ' The front and back values are each shown as a grey swatch with equal R, G and B, so they
        ' must lie in 0–255 or FromArgb throws. For example, 128 gives RGB(128,128,128).
        colorFront.FrameColor = Color.FromArgb(CInt(frontView), CInt(frontView), CInt(frontView))
        GetUnitData("backViewValue", backView)
        colorBack.FrameColor = Color.FromArgb(CInt(backView), CInt(backView), CInt(backView))

        btnModelDisp.Enabled = False
        btnReRegist.Enabled = False
        btnModelDel.Enabled = False
        ' Assigning these values raises their ValueChanged handlers, which show the
        ' re-registration warning and mirror the values into the second pair of controls.
        Me.numBackViewValue.Value = backView
        Me.numFrontViewValue.Value = frontView

        ' Records that colour-setting mode is active and stores the input type in force when it
        ' was entered.
        _ismodelcolorSettingmode = True
        _preinputType = CInt(UnitDataN("inputType"))

    End Sub

    ''' <summary>
    ''' Leaves colour-setting mode by restoring the visibility and enabled state that the colour-set
    ''' button changed, then resets the model image controls. The model buttons disabled on entry
    ''' are not re-enabled here.
    ''' </summary>
    Private Sub btnColorBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorBack.Click
        stdsetMidPosition.Visible = True
        stdsetMidPosition.Enabled = True
        grpModelCreate.Visible = True
        ColorSetCreateImage.Enabled = False
        grpInputType.Visible = True

        grpColorSet.Visible = False
        resetGrpModelImageControl()

        _ismodelcolorSettingmode = False
    End Sub

    ''' <summary>
    ''' Runs after the colour picker extracts a colour. It sends the colour to the unit, marks it as
    ''' foreground or background, and then reads back both values to update every display.
    ''' </summary>
    Private Sub ColorSetCreateImage_ColorExtracted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorSetCreateImage.ColorExtracted
        Dim backView As Double
        Dim frontView As Double

        ' A one-element array sized to receive the single colour value from GetFigureColor.
        Dim colorNum(0) As Int32
        ColorSetCreateImage.GetFigureColor(colorNum)

        ' The first argument to SetUnitFigure selects which figure is set. The return value is not
        ' checked.
        Dim ret As Int32 = SetUnitFigure(CShort(3), colorNum)   'seigyo=3

        ' 0 marks the extracted colour as foreground and 1 as background, according to the
        ' selected radio button.
        If rdoFrontViewSet.Checked Then
            SetUnitData("SetPixelValue", 0)
        Else
            SetUnitData("SetPixelValue", 1)
        End If
        imgMain.Refresh()

        ' The values are read back from the unit rather than computed here, so both numeric pairs
        ' and both swatches show what the unit stored.
        GetUnitData("frontViewValue", frontView)
        numFrontViewValue.Value = frontView
        numFrontViewValue2.Value = frontView

        colorFront.FrameColor = Color.FromArgb(CInt(frontView), CInt(frontView), CInt(frontView))
        GetUnitData("backViewValue", backView)
        numBackViewValue.Value = backView
        numBackViewValue2.Value = backView

        colorBack.FrameColor = Color.FromArgb(CInt(backView), CInt(backView), CInt(backView))
    End Sub
#End Region

#Region "複雑背景サーチ"
    Private Sub chkComplexBackGround_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkComplexBackGround.CheckStateChanged
        ' The warning is suppressed while the form is closing, so that state changes during
        ' shutdown do not raise dialogs.
        If _closing = 1 Then Exit Sub
        ' On Windows CE, turning complex-background search on always triggers the warning. On
        ' other platforms it appears only when "changeSize" is also 1.
        If CInt(UnitDataN("complexBackGround")) = 1 And Environment.OSVersion.Platform = PlatformID.WinCE Then
            Dim msg As String = GetText("ComplexBackGroundMessage1") + vbCrLf + GetText("ComplexBackGroundMessage2") _
                    + vbCrLf + GetText("ComplexBackGroundMessage3") + vbCrLf + GetText("ComplexBackGroundMessage4") _
                    + vbCrLf + GetText("ComplexBackGroundMessage5") + vbCrLf + " "
            Dim title As String = GetText("MsgboxTitleWarning")
            FZ_CustomControl.MessageDialog.Show(msg, title, MessageBoxButtons.OK)
        ElseIf CInt(UnitDataN("complexBackGround")) = 1 And CInt(UnitDataN("changeSize")) = 1 And Not _
              Environment.OSVersion.Platform = PlatformID.WinCE Then
            ' This message differs from the Windows CE one only in its first line; the remaining
            ' lines and the trailing blank line are shared.
            Dim msg As String = GetText("ComplexBackGroundMessage0") + vbCrLf + GetText("ComplexBackGroundMessage2") _
                    + vbCrLf + GetText("ComplexBackGroundMessage3") + vbCrLf + GetText("ComplexBackGroundMessage4") _
                    + vbCrLf + GetText("ComplexBackGroundMessage5") + vbCrLf + " "
            Dim title As String = GetText("MsgboxTitleWarning")
            FZ_CustomControl.MessageDialog.Show(msg, title, MessageBoxButtons.OK)
        End If
    End Sub
#End Region
#Region "モデル登録・輪郭検出表示時メモリーエラーの場合メッセーシ\ボックス表示"
    ''' <summary>
    ''' Both display check boxes redraw the image first and then update the two error labels.
    ''' </summary>
    Private Sub chkImageMemError_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEispDdgeImage.CheckStateChanged, chkDispStability.CheckStateChanged
        imgMain.Refresh()
        memoryErrorDisp()
    End Sub
    Private Sub memoryErrorDisp()
        ' An error label is shown only while its display option is checked and the unit reports -1
        ' for that display. Unchecking the option hides the label whatever the flag.
        If chkEispDdgeImage.Checked And UnitDataN("getEdgeImageDispError") = -1 Then
            lblEdgeDispError.Visible = True
        Else
            lblEdgeDispError.Visible = False
        End If
        If chkDispStability.Checked And UnitDataN("getModelDispError") = -1 Then
            lblModelDispError.Visible = True
        Else
            lblModelDispError.Visible = False
        End If
    End Sub

#End Region

#Region "平滑化演算の検出レベル「自動」のチェックボックス(Check)操作"
    Private Sub lblCandidateLvRoughAuto_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCandidateLvRoughAuto.CheckStateChanged
        ' Same auto-flag rule as the edge levels: the rough candidate level is editable only when
        ' its auto flag is stored as 0.
        If UnitDataN("candidateLevelRoughAuto") = 0 Then
            valCandidateLvRough.Enabled = True
        Else
            valCandidateLvRough.Enabled = False
        End If
    End Sub
#End Region


End Class
