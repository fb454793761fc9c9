' Drives the model-registration and measurement part of the settings form: it checks figures drawn
' by the user against what the unit stored, shows errors, and enables or disables the related
' controls. Figure edits come in through the FigureChanged handlers. Those handlers call
' CheckFigureRegisterModel or CheckFigureRegisterRegion, which compare the control's figure with
' the unit's copy and roll the control back on a mismatch. Button handlers switch between the
' standard layout, the detail layout and the model-image view; most of them finish with
' resetGrpModelImageControl or setImageSubNo. The shared state is the viewModelImage flag, the
' detail-mode flags and the values read through UnitDataN.
Imports FZ_CustomControl
Imports System.Math

Imports ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Rebuilds the display/re-register/delete buttons from viewModelImage and whether model data
    ''' exists. Outside image view, re-register is always disabled, and display and delete are
    ''' enabled only when model data exists. In image view, display stays enabled so the view can be
    ''' left, while re-register and delete still need model data.
    ''' </summary>
    Private Sub resetGrpModelImageControl()
        If viewModelImage = False Then
            btnModelDisp.Text = GetText("ModelDisp")
            If CheckExistModelData() = True Then
                btnModelDisp.Enabled = True
                btnReRegist.Enabled = False
                btnModelDel.Enabled = True
            Else
                btnModelDisp.Enabled = False
                btnReRegist.Enabled = False
                btnModelDel.Enabled = False
            End If

        Else
            ' The caption used to leave image view depends on the stored model type: 0 picks
            ' "ModelDispEnd" and any other value picks "ModelDispEnd2".
            If UnitDataN("modelType") = 0 Then
                btnModelDisp.Text = GetText("ModelDispEnd")
            Else
                btnModelDisp.Text = GetText("ModelDispEnd2")
            End If

            If CheckExistModelData() = True Then
                btnModelDisp.Enabled = True
                btnReRegist.Enabled = True
                btnModelDel.Enabled = True
            Else
                btnModelDisp.Enabled = True
                btnReRegist.Enabled = False
                btnModelDel.Enabled = False
            End If
        End If

        If CheckExistModelData() = True Then

            ' The registration prompt label is shown exactly when no model data exists, in either
            ' view state.
            lblModelRegMes.Visible = False
        Else
            lblModelRegMes.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the model figure in figsetModel matches the figure the unit holds
    ''' under FIGNO_MODEL and "checkModelData" is non-zero. On failure it replaces the control's
    ''' figure with the unit's copy and shows an error chosen by "modelRegistorResult". Every path
    ''' ends by refreshing the sub-pixel checkbox.
    ''' </summary>
    Private Function CheckFigureRegisterModel() As Boolean

        Dim ret As Boolean
        Dim model() As Integer = New Integer(0) {}
        figsetModel.GetFigureData(model)
        Dim mem() As Integer = New Integer(0) {}
        Dim memcount As Integer
        GetUnitFigure(FIGNO_MODEL, memcount, mem)

        '図形の一致を検証する
        ret = True
        ' The low 16 bits of the first word hold the count, so the upper bits are ignored. For
        ' example, &H20010 gives 16.
        Dim modelCount As Integer = model(0) And &HFFFF
        Dim memoryCount As Integer = mem(0) And &HFFFF
        If modelCount = memoryCount Then
            ' The count is divided by 4 and rounded up to get how many leading words are compared.
            ' For example, a count of 16 compares indices 0 to 3, and a count of 5 compares
            ' indices 0 and 1.
            Dim p As Integer = Ceiling(memoryCount / 4)
            For i As Integer = 0 To p - 1
                If model(i) <> mem(i) Then
                    ret = False
                    Exit For
                End If
            Next
        Else
            ret = False
        End If

        If ret = True Then
            ' A figure that matches still counts as a failed registration when the unit reports
            ' "checkModelData" as 0.
            If UnitDataN("checkModelData") = 0 Then
                ret = False
            Else
                ret = True
            End If

        End If
        If ret = True Then

            Dim subPixelAvailable As Integer = UnitDataN("subPixelAvailable")
            If subPixelAvailable = 0 Then
                ' The high-precision warning is suppressed while the form is closing (_closing =
                ' 1), so no dialog appears during shutdown.
                If _closing <> 1 Then
                    Dim message As String
                    message = GetText("MessageHighPrecModelError1") + vbCrLf + _
                        GetText("MessageHighPrecModelError2") + vbCrLf + _
                        GetText("MessageHighPrecModelError3") + vbCrLf + _
                        GetText("MessageHighPrecModelError4") + vbCrLf + _
                        GetText("MessageHighPrecModelError5") + vbCrLf + _
                        " "
                    Dim cap As String = GetText("MsgboxTitleWarning")
                    MessageDialog.Show(message, cap, MessageBoxButtons.OK)
                End If

            End If
        Else
            Dim result As Integer = UnitDataN("modelRegistorResult")
            ' Puts the unit's stored figure back into the control so the screen shows what was
            ' actually registered rather than the rejected edit.
            figsetModel.SetFigureData(mem)
            ' ERROR_MEMORY and ERROR_2000MODEL get their own messages; any other result falls
            ' through to the generic registration error.
            If result = ERROR_MEMORY Then

                Dim message As String = GetText("MessageModelErrorMemory1") + vbCrLf + _
                    GetText("MessageModelErrorMemory2") + vbCrLf + _
                    GetText("MessageModelErrorMemory3") + vbCrLf + _
                    GetText("MessageModelErrorMemory4")

                MessageDialog.Show(message, GetText("MsgboxTitle"), MessageBoxButtons.OK)
            ElseIf result = ERROR_2000MODEL Then
                MessageDialog.Show(GetText("MessageSize2000ModelError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            Else
                MessageDialog.Show(GetText("MessageModelRegisterError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If

        End If
        SetChkSubPixEnable()
        Return ret
    End Function
    ''' <summary>
    ''' Enables the sub-pixel checkbox exactly when "subPixelAvailable" is non-zero.
    ''' </summary>
    Private Sub SetChkSubPixEnable()
        Dim subPixelAvailable As Integer = UnitDataN("subPixelAvailable")
        If subPixelAvailable = 0 Then
            chkSubPic.Enabled = False
        Else
            chkSubPic.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Works like the model check but for the search region under FIGNO_REGION, with no extra data
    ''' check. On a mismatch the control is reset to the unit's figure and an error is shown.
    ''' </summary>
    Private Function CheckFigureRegisterRegion() As Boolean

        Dim ret As Boolean = True
        Dim mem() As Integer = New Integer(0) {}
        Dim memcount As Integer
        GetUnitFigure(FIGNO_REGION, memcount, mem)

        Dim region() As Integer = New Integer(0) {}
        figsetRegion.GetFigureData(region)

        Dim regionCount As Integer = region(0) And &HFFFF
        Dim memoryCount As Integer = mem(0) And &HFFFF
        ' The count is taken from the low 16 bits and the comparison length is the count divided
        ' by 4, rounded up, as in the model check.
        If regionCount = memoryCount Then
            Dim p As Integer = Ceiling(memoryCount / 4)
            For i As Integer = 0 To p - 1
                If region(i) <> mem(i) Then
                    ret = False
                    Exit For
                End If
            Next
        Else
            ret = False
        End If

        If ret = False Then
            figsetRegion.SetFigureData(mem)
            MessageDialog.Show(GetText("MessageReigionRegisterError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
        Return ret

    End Function

    ''' <summary>
    ''' Runs only when the model figure is non-empty. An empty figure skips straight to
    ''' UpdateMessage.
    ''' </summary>
    Private Sub figsetModel_FigureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetModel.FigureChanged
        If figsetModel.FigCount <> 0 Then

            ' The registration check runs first, because the reference-point reset and result
            ' refresh that follow read values the unit produced for the new figure.
            Dim isSuccessRegist As Boolean = CheckFigureRegisterModel()
            UnitDataN("autoReference") = 0
            resetRefPoints()

            RefreshReferenceResult()
            If CheckExistModelData() = False Then
                ' Registration can succeed while no model data exists. If the user asked for the
                ' model image to be saved, this case is reported as a failed save.
                If chkSaveModelImage.Checked = True And isSuccessRegist = True Then
                    If figsetModel.FigCount <> 0 Then
                        MessageDialog.Show(GetText("FailedSaveModelImage"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
                        imgMain.Refresh()
                    End If
                End If

            End If
            'モデル位置再設定、エッジ長さレベルのAUTOを反映
            resetEdgeLevelModel()
            resetSubPixelLevel()

            If figsetModel.FigCount <> 0 Then

                ' The "re-register the model" cautions are cleared only when checkModelData
                ' passes. Otherwise they stay from earlier parameter changes.
                If checkModelData() Then

                    lblModelRegWarnMsg.Visible = False
                    lblModelRegWarnMsg2.Visible = False
                    figsetModel.CautionMessage = ""
                End If
            End If

            Me.resetGrpModelImageControl()
        End If

        UpdateMessage()
    End Sub
    ''' <summary>
    ''' Applies only when the auto checkbox is checked: it reads the stored edge level into a local
    ''' and reassigns the slider's data key.
    ''' </summary>
    Public Sub resetEdgeLevelModel()
        Dim tmp As Double
        If chkModelEdgeAuto.Checked = True Then
            GetUnitData("edgeLevelModel", tmp)
            sldEdgeLevelModel.DataIdent = "edgeLevelModel"
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as resetEdgeLevelModel, for the sub-pixel level slider.
    ''' </summary>
    Public Sub resetSubPixelLevel()
        Dim tmp As Double
        If chkSubPixelAuto.Checked = True Then
            GetUnitData("subPixelLevel", tmp)
            sldSubPixelLevel.DataIdent = "subPixelLevel"
        End If
    End Sub
    ''' <summary>
    ''' Writes 0 to "autoReference" and then copies the stored detection and reference positions and
    ''' the reference angle back into the position controls.
    ''' </summary>
    Public Sub resetRefPoints()
        UnitDataN("autoReference") = 0

        ' StopChangeEvent is raised before the position writes and lowered after them. The
        ' lowering must always follow, or the control is left with the flag set.
        stdsetPos.StopChangeEvent = True
        stdsetPos.PositionX = UnitDataN("detectionPosX")
        stdsetPos.PositionY = UnitDataN("detectionPosY")
        stdsetPos.StopChangeEvent = False

        stdsetRefPos.StopChangeEvent = True
        stdsetRefPos.PositionX = UnitDataN("referencePosX")
        stdsetRefPos.PositionY = UnitDataN("referencePosY")
        vscAngle.Value = UnitDataN("referencePosAngle")
        stdsetRefPos.StopChangeEvent = False

    End Sub
    ''' <summary>
    ''' Marks the current model as needing re-registration: the figure control shows a caution and
    ''' both warning labels become visible. Parameter-change handlers below call it.
    ''' </summary>
    Private Sub registerModelMessage()
        figsetModel.CautionMessage = GetText("MessageModelRegister")
        figsetModel.Caution()
        lblModelRegWarnMsg.Visible = True
        lblModelRegWarnMsg2.Visible = True

    End Sub
    'モデル図/モデル画像 表示のONOFFの切り替え
    Private Sub btnModelDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelDisp.Click

        ' When the chosen input type differs from the stored model type, the form first drops out
        ' of detail view and restores the standard layout, as btnModelStandard_Click does.
        If UnitDataN("inputType") <> UnitDataN("modelType") Then
            If UnitDataN("inputType") = 1 Then
                grpModelCreate.Visible = True
                figsetModel.Visible = True
                grpFigsetModel.Visible = False
            End If
            grpInputType.Visible = True
            modelDetailView = False
            grpModelDetail.Visible = False
            btnModelStandard.Visible = False

        End If
        ' Toggles image view. Every editing control below is enabled only when image view is off,
        ' so the model cannot be edited while its image is shown.
        viewModelImage = Not viewModelImage

        resetGrpModelImageControl()
        figsetModel.Enabled = Not viewModelImage
        grpGraphicType.Enabled = Not viewModelImage
        grpMidPositionSet.Enabled = Not viewModelImage
        grpColour.Enabled = Not viewModelImage
        ' With "showInputImage" = 1 the save-image button stays disabled whatever the view state.
        If UnitDataN("showInputImage") = 1 Then
            btnImageSave.Enabled = False
        Else
            btnImageSave.Enabled = Not viewModelImage
        End If
        btnRegist.Enabled = Not viewModelImage
        chkSaveModelImage2.Enabled = Not viewModelImage
        chkShowInputImage.Enabled = Not viewModelImage
        ' Setting the radio button to match the stored model type also raises its CheckedChanged
        ' handler, which relays out the input-type controls.
        If UnitDataN("modelType") = 0 Then
            rdoInputImage.Checked = True
        Else
            rdoCreateImage.Checked = True
        End If
        grpInputType.Enabled = Not viewModelImage
        setImageSubNo()

    End Sub

    Private Sub btnReRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReRegist.Click
        ' Asks for confirmation first. Any answer other than Yes only repaints the image and
        ' leaves the model untouched.
        Dim msgresult As DialogResult = MessageDialog.Show(GetText("CautionMesReReg"), GetText("MsgboxTitleWarning"), MessageBoxButtons.YesNo)

        If msgresult <> Windows.Forms.DialogResult.Yes Then
            imgMain.Refresh()
            Return

        End If



        'モデルの再登録
        Dim retSuccess As Boolean
        Dim isSuccess As Boolean = False
        ' A result of 0 from "modelUpdate" leads to the registration check. Any other result shows
        ' the generic error and forces image view off, re-enabling the editing controls the same
        ' way btnModelDel_Click does.
        retSuccess = SetUnitData("modelUpdate", 0)
        If retSuccess = 0 Then
            Dim isSuccessRegist As Boolean = CheckFigureRegisterModel()
            resetRefPoints()
            isSuccess = isSuccessRegist
        Else
            MessageDialog.Show(GetText("MessageModelRegisterError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            viewModelImage = False
            figsetModel.Enabled = Not viewModelImage
            grpGraphicType.Enabled = Not viewModelImage
            grpMidPositionSet.Enabled = Not viewModelImage
            grpColour.Enabled = Not viewModelImage
            If UnitDataN("showInputImage") = 1 Then
                btnImageSave.Enabled = False
            Else
                btnImageSave.Enabled = Not viewModelImage
            End If
            btnRegist.Enabled = Not viewModelImage
            chkSaveModelImage2.Enabled = Not viewModelImage
            chkShowInputImage.Enabled = Not viewModelImage
            grpInputType.Enabled = Not viewModelImage
            setImageSubNo()
        End If
        'モデル位置再設定、エッジ長さレベルのAUTOを反映
        resetEdgeLevelModel()
        resetSubPixelLevel()

        resetGrpModelImageControl()

        ' Cautions are cleared only when the figure check succeeded. After a failed update they
        ' stay visible.
        If isSuccess = True Then
            figsetModel.CautionMessage = ""
            lblModelRegWarnMsg.Visible = False
            lblModelRegWarnMsg2.Visible = False
        End If
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' After a Yes answer, writes 0 to "autoModelDelete", leaves image view and re-enables editing.
    ''' setImageSubNo runs whether or not the user confirmed.
    ''' </summary>
    Private Sub btnModelDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelDel.Click
        Dim msgresult As DialogResult = MessageDialog.Show(GetText("CautionMes"), GetText("MsgboxTitleWarning"), MessageBoxButtons.YesNo)
        If msgresult = Windows.Forms.DialogResult.Yes Then
            UnitDataN("autoModelDelete") = 0
            viewModelImage = False
            Me.resetGrpModelImageControl()
            figsetModel.Enabled = Not viewModelImage
            grpGraphicType.Enabled = Not viewModelImage
            grpMidPositionSet.Enabled = Not viewModelImage
            grpColour.Enabled = Not viewModelImage
            If UnitDataN("showInputImage") = 1 Then
                btnImageSave.Enabled = False
            Else
                btnImageSave.Enabled = Not viewModelImage
            End If
            btnRegist.Enabled = Not viewModelImage
            chkSaveModelImage2.Enabled = Not viewModelImage
            chkShowInputImage.Enabled = Not viewModelImage
            grpInputType.Enabled = Not viewModelImage
        End If
        setImageSubNo()
    End Sub

    ''' <summary>
    ''' Handles both detail buttons. With input type 1 it switches the figure panel and sets the
    ''' model-detail flag. Otherwise it sets the input-detail flag.
    ''' </summary>
    Private Sub btnModelDeteil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelDeteil.Click, btnImageDetail.Click
        If UnitDataN("inputType") = 1 Then
            grpModelCreate.Visible = False
            grpFigsetModel.Visible = True
            _ismodelDetailSettingmode = True
        Else
            _isinputDetailSettingmode = True
        End If
        grpInputType.Visible = False
        modelDetailView = True

        grpModelDetail.Visible = True
        btnModelStandard.Visible = True

        setImageSubNo()
        setControlSetting()
        ' The input type is recorded after setControlSetting, as it stands when detail mode is
        ' entered.
        _preinputType = UnitDataN("inputType")

    End Sub

    ''' <summary>
    ''' Undoes btnModelDeteil_Click. Both detail flags are cleared only after setControlSetting, so
    ''' that call still sees them set.
    ''' </summary>
    Private Sub btnModelStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelStandard.Click
        If UnitDataN("inputType") = 1 Then
            grpModelCreate.Visible = True
            figsetModel.Visible = True
            grpFigsetModel.Visible = False
        End If
        grpInputType.Visible = True
        modelDetailView = False
        grpModelDetail.Visible = False
        btnModelStandard.Visible = False
        setImageSubNo()

        setControlSetting()
        _ismodelDetailSettingmode = False
        _isinputDetailSettingmode = False
    End Sub
    ''' <summary>
    ''' The scale range is enabled by the stored "changeSize" value. When both complex background
    ''' and size change are on, a warning is shown, except while closing or on Windows CE.
    ''' </summary>
    Private Sub chkScale_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkScale.CheckStateChanged
        If UnitDataN("changeSize") = 0 Then
            limScale.Enabled = False
        Else
            limScale.Enabled = True
        End If
        If _closing <> 1 Then
            If Not Environment.OSVersion.Platform = PlatformID.WinCE Then

                If CInt(UnitDataN("complexBackGround")) = 1 And CInt(UnitDataN("changeSize")) = 1 Then
                    Dim message As String = GetText("ComplexBackGroundMessage0") + vbCrLf + _
                        GetText("ComplexBackGroundMessage2") + vbCrLf + _
                        GetText("ComplexBackGroundMessage3") + vbCrLf + _
                        GetText("ComplexBackGroundMessage4") + vbCrLf + _
                        GetText("ComplexBackGroundMessage5") + vbCrLf + _
                    " "
                    Dim cap As String = GetText("MsgboxTitleWarning")
                    MessageDialog.Show(message, cap, MessageBoxButtons.OK)
                End If
            End If
        End If
        ' Any scale change, warned or not, marks the model as needing re-registration.
        registerModelMessage()
    End Sub
    ''' <summary>
    ''' One handler for every model parameter whose change makes the registered model stale. Each of
    ''' these events raises the re-registration caution.
    ''' </summary>
    Private Sub registerModelMessage(ByVal sender As Object, ByVal e As System.EventArgs) Handles limScale.ValueChanged, _
            chkReverse.CheckStateChanged, sldEdgeLengthLevel.ValueChanged, sldEdgeLevelModel.ValueChanged, _
            chkModelEdgeAuto.CheckStateChanged, cmbMaskSize.SelectedIndexChanged, chkHighSpeed.CheckStateChanged, sldSubPixelLevel.ValueChanged

        registerModelMessage()
    End Sub
    ''' <summary>
    ''' The manual sub-pixel slider can be used only when "subPixelLevelAuto" is 0.
    ''' </summary>
    Private Sub SetSubPixelLevelEnable()
        Dim subPixelLevelAuto As Integer = UnitDataN("subPixelLevelAuto")
        If subPixelLevelAuto = 0 Then
            sldSubPixelLevel.Enabled = True
        Else
            sldSubPixelLevel.Enabled = False
        End If

    End Sub
    Private Sub chkSubPixelAuto_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSubPixelAuto.CheckStateChanged
        SetSubPixelLevelEnable()
        registerModelMessage()
    End Sub


    ''' <summary>
    ''' The Boolean result is discarded, because CheckFigureRegisterRegion already rolls back the
    ''' figure and reports the error itself.
    ''' </summary>
    Private Sub figsetRegion_FigureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetRegion.FigureChanged
        CheckFigureRegisterRegion()

    End Sub

    ''' <summary>
    ''' Writes 0 to "measureReference" and loads the reference position and angle back into the
    ''' controls with change events held off.
    ''' </summary>
    Private Sub btnMeasureRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureRef.Click

        UnitDataN("measureReference") = 0

        stdsetRefPos.StopChangeEvent = True
        stdsetRefPos.PositionX = UnitDataN("referencePosX")
        stdsetRefPos.PositionY = UnitDataN("referencePosY")
        ' The slider's data key is cleared while its value is set from "referencePosAngle" and
        ' restored afterwards. The value therefore changes while the slider is not bound to that
        ' key.
        vscAngle.DataIdent = ""
        vscAngle.Value = UnitDataN("referencePosAngle")
        vscAngle.DataIdent = "referencePosAngle"
        RefreshReferenceResult()

        stdsetRefPos.StopChangeEvent = False

        imgMain.Refresh()

    End Sub

    Private Sub btnMeassure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeassure.Click
        '動作掛からない場合

        If SetUnitData("autoMeasure", 0) = -12 Then
            Dim message As String = GetText("MessageMemoryNG5")
            Dim cap As String = GetText("MsgboxTitle")
            MessageDialog.Show(message, cap, MessageBoxButtons.OK)
            Return
        End If
        RefreshMeasureResult()
        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' The count is formatted with no decimals and the other values with four. For example, 12.3
    ''' becomes "12.3000".
    ''' </summary>
    Public Sub RefreshMeasureResult()
        lblSearchNumVal.Text = Format(UnitDataN("count"), "0")
        lblCorrVal.Text = Format(UnitDataN("correlation"), "0.0000")
        lblSearchXVal.Text = Format(UnitDataN("positionX"), "0.0000")
        lblSearchYVal.Text = Format(UnitDataN("positionY"), "0.0000")
        lblSearchAngleVal.Text = Format(UnitDataN("angle"), "0.0000")

    End Sub
    ''' <summary>
    ''' Shows the reference position and angle from the "beforeScroll" values, with four decimals.
    ''' </summary>
    Public Sub RefreshReferenceResult()
        lblOutPutValueX.Text = Format(UnitDataN("beforeScrollRefPosX"), "0.0000")
        lblOutPutValueY.Text = Format(UnitDataN("beforeScrollRefPosY"), "0.0000")
        lblOutPutValueTH.Text = Format(UnitDataN("beforeScrollRefAngle"), "0.0000")
    End Sub
    Public Sub RefreshRefControl()
        ' "refSettingType" = 0 shows the position-based reference controls and hides the
        ' reference-unit group. Any other value does the reverse.
        If UnitDataN("refSettingType") = 0 Then
            grpRefPos.Visible = True
            chkRefDataSetting.Visible = True
            btnMeasureRef.Visible = True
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
    Private Sub chkMulti_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMulti.CheckStateChanged

        valsetCount.Enabled = chkMulti.Checked
        cmbSortType.Enabled = chkMulti.Checked
        valSearchNo.Enabled = chkMulti.Checked
        chkIsReSort.Enabled = chkMulti.Checked

        chkOverlayArea.Enabled = chkMulti.Checked

        ' When "isMulti" is 0 the sort-condition and overlay controls are disabled and the method
        ' returns. Otherwise each one follows its own checkbox.
        If UnitDataN("isMulti") = 0 Then
            cmbReSortCondition.Enabled = False
            valOverlayAreaPer.Enabled = False
            chkDispOverlayArea.Enabled = False
            Return

        End If

        cmbReSortCondition.Enabled = chkIsReSort.Checked
        valOverlayAreaPer.Enabled = chkOverlayArea.Checked
        chkDispOverlayArea.Enabled = chkOverlayArea.Checked
    End Sub

    Private Sub chkRotate_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRotate.CheckStateChanged
        limTurnRange.Enabled = chkRotate.Checked
    End Sub
    ''' <summary>
    ''' Relays out the display-settings group for the input type. For type 0 the show-input checkbox
    ''' is hidden and chkImageKind takes its place. For example, with chkShowInputImage at Y=20,
    ''' type 0 puts the two kind checkboxes at Y=20 and 42 and sets the height to 72, while type 1
    ''' puts them at Y=42 and 64 and sets the height to 94.
    ''' </summary>
    Private Sub setInputTypeControl()
        If UnitDataN("inputType") = 0 Then
            grpFigsetModel.Visible = True
            grpModelCreate.Visible = False
            chkShowInputImage.Visible = False
            chkImageKind.Location = chkShowInputImage.Location
            chkImageKind2.Location = New Point(chkShowInputImage.Location.X, chkShowInputImage.Location.Y + 22)
            grpShowSetting.Height = chkImageKind2.Location.Y + 30
        Else
            grpFigsetModel.Visible = False
            grpModelCreate.Visible = True
            chkShowInputImage.Visible = True
            chkImageKind.Location = New Point(chkShowInputImage.Location.X, chkShowInputImage.Location.Y + 22)
            chkImageKind2.Location = New Point(chkImageKind.Location.X, chkImageKind.Location.Y + 22)
            grpShowSetting.Height = chkImageKind2.Location.Y + 30

        End If

    End Sub
    Private Sub rdoInputImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoInputImage.CheckedChanged
        setInputTypeControl()
        setImageSubNo()
    End Sub

    Private Sub rdoCreateImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCreateImage.CheckedChanged
        setInputTypeControl()
        setImageSubNo()

    End Sub
    ''' <summary>
    ''' The side and length labels are shared among the shape groups. Adding them to grpCross moves
    ''' them out of whichever group held them, since a WinForms control has one parent.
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
        ' The cross layout puts the Y-length labels at X=180, beside the others. The rectangle
        ' layout moves them to X=50 on their own rows.
        lblOutLenY.Location = New Point(180, 31)
        lblMidLenY.Location = New Point(180, 102)

        grpCross.Visible = True
        grpCircle.Visible = False
        grpRectangle.Visible = False
        grpDiamond.Visible = False

        lblModelRegWarnMsg.Visible = True
    End Sub

    ''' <summary>
    ''' Only the side labels move into the circle group. The length labels stay in the hidden group
    ''' that held them last.
    ''' </summary>
    Private Sub rdoCircle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCircle.CheckedChanged
        grpCircle.Controls.Add(lblOutSide)
        grpCircle.Controls.Add(lblMidSide)
        grpCross.Visible = False
        grpCircle.Visible = True
        grpRectangle.Visible = False
        grpDiamond.Visible = False

        lblModelRegWarnMsg.Visible = True

    End Sub

    ''' <summary>
    ''' Takes back all eight shared labels and places the Y-length labels at (50, 57) and (50, 128).
    ''' Like the other shape handlers, it shows the registration warning label.
    ''' </summary>
    Private Sub rdoRectangle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRectangle.CheckedChanged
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

End Class
