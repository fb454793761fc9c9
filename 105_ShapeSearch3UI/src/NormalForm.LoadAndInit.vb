' Runs the settings dialog of a shape-search unit. On load it labels and enables the controls from
' unit data, stores the camera image format and size, and picks which image layer (subNo) the main
' image control shows for the selected tab. UpdateTargetData refreshes results and messages, and
' on the model tab restores the model panels after the input type changes while a colour, detail
' or input-detail sub-mode is active. Tab changes move the shared OK/Cancel buttons and image view
' onto the selected page and recompute the layer. OK can first show a warning when complex
' background and size change are both set.
Option Explicit On

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '******** イベント処理 ********
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'コントロールに値を設定
        Call InitControl()
        ' Keeps the input type as it was at load; UpdateTargetData compares the current inputType
        ' against this value to detect a switch between 0 and 1, and the value is not updated
        ' there afterwards.
        _preinputType = CInt(UnitDataN("inputType"))
        ' The camera image format of image 0 is written back into unit data as a number before the
        ' size is read.
        UnitDataN("cameraColor") = CDbl(GetImageFormat(0))
        Dim iWidth As Integer
        Dim iHeight As Integer
        ' GetImageSize returning 0 is the success case; any other result falls through to a fixed
        ' 640x480, so cameraWidth and cameraHeight are always set after load.
        If GetImageSize(0, iWidth, iHeight) = 0 Then
            UnitDataN("cameraWidth") = CDbl(iWidth)
            UnitDataN("cameraHeight") = CDbl(iHeight)
            'カメラ入力の場合の設定サイズがモデル登録サイズ

        Else
            'カメラが登録できない場合は仮設定(例外処理)
            iWidth = 640
            iHeight = 480
            UnitDataN("cameraWidth") = CDbl(iWidth)
            UnitDataN("cameraHeight") = CDbl(iHeight)

        End If

        ' Runs after InitControl has filled the checkboxes and unit number, because the chosen
        ' layer depends on chkImageKind, chkImageKind2 and the selected tab.
        setImageSubNo()

        ' _displayalart is set only when the two options were not both 1 at load, and btnOK warns
        ' only when both are 1 at close. For example, loading with complexBackGround=1 and
        ' changeSize=0 and then setting changeSize=1 shows the warning, while loading with both
        ' already 1 never shows it.
        If CInt(UnitDataN("complexBackGround")) = 1 And CInt(UnitDataN("changeSize")) = 1 Then
        Else
            _displayalart = 1
        End If
    End Sub

    Public Overrides Function UpdateTargetData() As Integer

        Call RefreshMeasureResult()
        Call UpdateMessage()

        ' The panel restoring below applies only while the model tab is selected; on other tabs
        ' only results and messages are refreshed.
        If tcNormal.SelectedIndex = TAB_MODEL Then

            ' Each branch fires only when the input type now differs from the load-time value and
            ' its sub-mode flag is set, then clears that flag so the restoring runs once per mode
            ' entry.
            If _preinputType = 1 And UnitDataN("inputType") = 0 And _ismodelcolorSettingmode = True Then
                stdsetMidPosition.Visible = True
                stdsetMidPosition.Enabled = True
                grpModelCreate.Visible = True
                ColorSetCreateImage.Enabled = False
                grpInputType.Visible = True
                grpColorSet.Visible = False
                Call resetGrpModelImageControl()
                Call setInputTypeControl()
                Call setImageSubNo()

                _ismodelcolorSettingmode = False

            ElseIf _preinputType = 1 And UnitDataN("inputType") = 0 And _ismodelDetailSettingmode = True Then
                If CDbl(UnitDataN("inputType")) = 1 Then
                    grpModelCreate.Visible = True
                    figsetModel.Visible = True
                    grpFigsetModel.Visible = False
                End If
                grpInputType.Visible = True
                modelDetailView = False
                grpModelDetail.Visible = False
                btnModelStandard.Visible = False
                Call setControlSetting()
                Call setInputTypeControl()
                Call setImageSubNo()
                _ismodelDetailSettingmode = False
            ElseIf _preinputType = 0 And UnitDataN("inputType") = 1 And _isinputDetailSettingmode = True Then
                ' Inside this branch inputType is already 1, so the model figure editor is shown
                ' again and its group hidden.
                If CDbl(UnitDataN("inputType")) = 1 Then
                    grpModelCreate.Visible = True
                    figsetModel.Visible = True
                    grpFigsetModel.Visible = False
                End If
                grpInputType.Visible = True
                modelDetailView = False
                grpModelDetail.Visible = False
                btnModelStandard.Visible = False
                Call setImageSubNo()

                Call setControlSetting()
                Call setInputTypeControl()
                Call setImageSubNo()
                _isinputDetailSettingmode = False
            End If


        End If

    End Function

    '----- ボタンClickイベント処理 -----
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Marks that the dialog is closing through OK before the optional warning and the close.
        _closing = 1
        If _displayalart = 1 Then
            ' Both options must be 1 now, and the warning is skipped on Windows CE.
            If (CInt(UnitDataN("complexBackGround")) = 1 And CInt(UnitDataN("changeSize")) = 1) And Not (Environment.OSVersion.Platform = PlatformID.WinCE) Then
                Dim msgCloseString As String = GetText("ComplexBackGroundMessage0") & vbCrLf _
                                                         & GetText("ComplexBackGroundMessage2") & vbCrLf _
                                                         & GetText("ComplexBackGroundMessage3") & vbCrLf _
                                                         & GetText("ComplexBackGroundMessage4") & vbCrLf _
                                                         & GetText("ComplexBackGroundMessage5") & vbCrLf & " "

                Dim wTitleString As String = GetText("MsgboxTitleWarning")
                'メッセージボックス表示
                FZ_CustomControl.MessageDialog.Show(msgCloseString, _
                                                    wTitleString, _
                                                    System.Windows.Forms.MessageBoxButtons.OK)

            End If
        End If
        ' The result is OK whether or not the warning was shown; the message box offers only an OK
        ' button and its answer is not checked.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel only sets the dialog result and closes; it does not write anything to unit data.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    '------ TabPage変更処理 ------
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim i As Integer
        ' SelectedIndex is -1 when no page is selected, which the guard below skips.
        i = tcNormal.SelectedIndex

        If i >= 0 Then
            ' Adding these controls to the new page's Controls collection takes them off their
            ' previous parent, so one shared set of buttons and one image view follows whichever
            ' tab is selected.
            tcNormal.TabPages(i).Controls.Add(btnOK)
            tcNormal.TabPages(i).Controls.Add(btnCancel)
            tcNormal.TabPages(i).Controls.Add(imgMain)
            tcNormal.TabPages(i).Controls.Add(imgMainToolStrip)
        End If
        ' The layer is recomputed even when the index is -1, in which case setImageSubNo falls to
        ' its default branch.
        setImageSubNo()

        Select Case i
            Case TAB_MEAS
                ' Only the measurement tab triggers memoryErrorDisp when it is entered.
                Call memoryErrorDisp()
        End Select
    End Sub


    ''' <summary>
    ''' Builds the layer number from the tab and view state. On the model tab the base is
    ''' SUBNO_OFFSET (camera input, no stored model image), 100002 (other input, no stored model
    ''' image) or 100001 (stored model image view), plus SUBNO_MODELEDGE in detail view. Outside
    ''' detail view each checked image-kind box adds its own offset. For example, inputType 1,
    ''' viewModelImage False, detail view off and both boxes checked gives 100002 +
    ''' SUBNO_MODELREGISTORED1 + SUBNO_MODELREGISTORED2.
    ''' </summary>
    Private Sub setImageSubNo()
        Select Case tcNormal.SelectedIndex
            Case TAB_MODEL
                Dim subNo As Integer
                If UnitDataN("inputType") = 0 Then
                    'インプットタイプがカメラ入力の場合
                    If viewModelImage = False Then
                        subNo = SUBNO_OFFSET
                    Else
                        subNo = 100001
                    End If
                Else
                    If viewModelImage = False Then
                        subNo = 100002
                    Else
                        subNo = 100001
                    End If
                End If
                If modelDetailView = True Then
                    subNo = subNo + SUBNO_MODELEDGE
                End If
                imgMain.subNo = subNo
                If modelDetailView = False Then
                    If chkImageKind.Checked = True Then
                        imgMain.subNo = imgMain.subNo + SUBNO_MODELREGISTORED1
                    End If
                    If chkImageKind2.Checked = True Then
                        imgMain.subNo = imgMain.subNo + SUBNO_MODELREGISTORED2
                    End If
                End If
            Case TAB_REGION
                imgMain.subNo = 100003
            Case TAB_DETECTPOINT
                imgMain.subNo = 100006
            Case TAB_REFPOINT
                imgMain.subNo = 100007
            Case TAB_MEAS
                ' On the measurement tab the layer depends on whether the detailed condition group
                ' is visible.
                If grpDetailCondition.Visible = False Then
                    imgMain.subNo = 100016
                Else
                    imgMain.subNo = 100032
                End If
            Case TAB_OUTPUT
                imgMain.subNo = SUBNO_OFFSET
            Case Else
                imgMain.subNo = SUBNO_OFFSET
        End Select
        ' Refresh makes the image control redraw with the new subNo at once.
        imgMain.Refresh()
    End Sub


    ''' <summary>
    ''' On the model tab the image-kind checkboxes are usable only outside detail view, and on the
    ''' measurement tab they are always enabled. The other tabs leave their state as it was.
    ''' </summary>
    Private Sub setControlSetting()
        Select Case tcNormal.SelectedIndex
            Case TAB_MODEL
                If modelDetailView = False Then
                    chkImageKind.Enabled = True
                    chkImageKind2.Enabled = True
                Else
                    chkImageKind.Enabled = False
                    chkImageKind2.Enabled = False
                End If
            Case TAB_REGION
            Case TAB_DETECTPOINT
            Case TAB_REFPOINT
            Case TAB_MEAS
                chkImageKind.Enabled = True
                chkImageKind2.Enabled = True
            Case TAB_OUTPUT
        End Select
    End Sub
    '******** コントロール設定 ********
    Private Sub InitControl()
        'Tabテキスト定義
        tabModel.Text = GetText("ModelRegist")
        tabRegion.Text = GetText("RegionSet")
        tabDetectPoint.Text = GetText("DetectionPoint")
        tabRefPoint.Text = GetText("RefPos")
        tabMeasParam.Text = GetText("MessureParam")
        tabOutput.Text = GetText("OutputParam")

        '図形ラベル定義
        lblOutSide.Text = GetText("OutSide")
        lblMidSide.Text = GetText("MidSide")
        lblOutLen.Text = GetText("Len")
        lblMidLen.Text = GetText("Len")


        '各コントロールのユニット番号を設定する
        imgMain.unitNo = unitNo

        '-- モデル登録領域 --
        figsetModel.DataIdentNum_Figure = FIGNO_MODEL
        ' The model and search region figure editors each get a FigureMax of 8.
        figsetModel.FigureMax = 8

        '-- サーチ領域 --
        figsetRegion.DataIdentNum_Figure = FIGNO_REGION
        figsetRegion.FigureMax = 8

        '-- 画面更新 --

        Dim mode As Double
        ' mode is reused ByRef for each unit data item read below; 0 disables the dependent
        ' control and any nonzero value enables it.
        GetUnitData("changeSize", mode)
        If mode = 0 Then
            limScale.Enabled = False
        Else
            limScale.Enabled = True
        End If

        ' With isMulti at 0 every multi-result control is disabled. Otherwise the re-sort
        ' condition and the overlay percentage and display controls also depend on their own
        ' flags, isReSort and checkOverlayArea.
        GetUnitData("isMulti", mode)
        If mode = 0 Then
            valsetCount.Enabled = False
            cmbSortType.Enabled = False
            valSearchNo.Enabled = False
            chkIsReSort.Enabled = False
            cmbReSortCondition.Enabled = False
            chkOverlayArea.Enabled = False
            valOverlayAreaPer.Enabled = False
            chkDispOverlayArea.Enabled = False
        Else
            valsetCount.Enabled = True
            cmbSortType.Enabled = True
            valSearchNo.Enabled = True
            chkIsReSort.Enabled = True
            cmbReSortCondition.Enabled = (UnitDataN("isReSort") <> 0)
            chkOverlayArea.Enabled = True
            valOverlayAreaPer.Enabled = (UnitDataN("checkOverlayArea") <> 0)
            chkDispOverlayArea.Enabled = (UnitDataN("checkOverlayArea") <> 0)
        End If


        GetUnitData("rotation", mode)
        If mode = 0 Then
            limTurnRange.Enabled = False
        Else
            limTurnRange.Enabled = True
        End If

        ' For the auto flags the sense is inverted: automatic mode disables the manual slider or
        ' value, and 0 enables it.
        GetUnitData("edgeLevelMeasAuto", mode)
        If mode = 0 Then
            sldEdgeLevelMeas.Enabled = True
        Else
            sldEdgeLevelMeas.Enabled = False
        End If

        GetUnitData("edgeLevelModelAuto", mode)
        If mode = 0 Then
            sldEdgeLevelModel.Enabled = True
        Else
            sldEdgeLevelModel.Enabled = False
        End If

        GetUnitData("candidateLevelRoughAuto", mode)
        If mode = 0 Then
            valCandidateLvRough.Enabled = True
        Else
            valCandidateLvRough.Enabled = False
        End If


        ' changeSize is read and applied a second time with the same effect as the earlier check.
        GetUnitData("changeSize", mode)
        If mode = 0 Then
            limScale.Enabled = False
        Else
            limScale.Enabled = True
        End If


        ' The image-kind checkboxes take their initial state from unit data, before setImageSubNo
        ' reads them during load.
        GetUnitData("searchModelImage", mode)
        If mode = 0 Then
            chkImageKind.Checked = False
        Else
            chkImageKind.Checked = True
        End If

        GetUnitData("searchSubModelImage", mode)
        If mode = 0 Then
            chkImageKind2.Checked = False
        Else
            chkImageKind2.Checked = True
        End If

        btnImageDetail.Focus()

        '-- 座標系設定(オプション) --
        coordSet.CalibrationModeSupport = True    '補正モードの時を使う場合
        coordSet.ScrollModeSupport = True         '補正モードの時にスクロール表示を使う場合

        '測定結果(計測値)の更新
        Call RefreshMeasureResult()

        '-- ツールボタン --
        tsbNormal.TabControl = tcNormal

        Call UpdateMessage()
        Call SetControlStatus()
        Call SetChkSubPixEnable()
        Call SetSubPixelLevelEnable()

        ' The model detail and colour groups are placed exactly over the input type group, so only
        ' one of them is meant to be visible at a time; UpdateTargetData switches between them by
        ' changing Visible.
        grpModelDetail.Location = grpInputType.Location
        grpColorSet.Location = grpInputType.Location
        grpColorSet.Visible = False

        ' The detailed condition group likewise overlays GroupPanel2, and its visibility decides
        ' the measurement-tab layer in setImageSubNo.
        grpDetailCondition.Location = GroupPanel2.Location
        Call resetGrpModelImageControl()

        ' 参照結果を設定
        ucbRefUnit.NothingString = GetText("Nothing")
        ucbDetUnit.NothingString = GetText("Nothing")
        Call RefreshRefControl()

        ' detSettingType 0 shows the position group; any other value shows the detection-unit
        ' selector instead.
        If CDbl(UnitDataN("detSettingType")) = 0 Then
            grpPos.Visible = True
            grpDetUnit.Visible = False
        Else
            grpPos.Visible = False
            grpDetUnit.Visible = True
        End If

        ' The selectors get their item numbers from unit data before RefreshReferenceResult
        ' displays the referenced results.
        ucbRefUnit.ItemNo = CInt(UnitDataN("refUnitNo"))
        ucbDetUnit.ItemNo = CInt(UnitDataN("detUnitNo"))
        Call RefreshReferenceResult()
        ' DropDownList keeps these combo boxes from accepting typed text, so only listed items can
        ' be chosen.
        cmbMaskSize.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBoxEx1.DropDownStyle = ComboBoxStyle.DropDownList
        cmbReSortCondition.DropDownStyle = ComboBoxStyle.DropDownList
        cmbSortType.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    '******** コントロール機能設定 ********
    Private Sub SetControlStatus()
        ' 入力タイプ設定
        Call setInputTypeControl()
        ' 図形マスク設定
        If UnitDataN("graphicType") = 0 Then
            ' The side and length labels are a single set shared by the four shape groups and are
            ' moved into the group for the current graphicType. Cross puts the Y labels at x=180,
            ' while rectangle and diamond use x=50, and circle takes only the two side labels. A
            ' graphicType outside 0 to 3 leaves group visibility unchanged.
            grpCross.Controls.Add(lblOutSide)
            grpCross.Controls.Add(lblOutLen)
            grpCross.Controls.Add(lblOutLenX)
            grpCross.Controls.Add(lblOutLenY)
            grpCross.Controls.Add(lblMidSide)
            grpCross.Controls.Add(lblMidLen)
            grpCross.Controls.Add(lblMidLenX)
            grpCross.Controls.Add(lblMidLenY)
            lblOutLenY.Location = New Point(180, 31)
            lblMidLenY.Location = New Point(180, 102)
            grpCross.Visible = True
            grpCircle.Visible = False
            grpRectangle.Visible = False
            grpDiamond.Visible = False
        ElseIf UnitDataN("graphicType") = 1 Then
            grpCircle.Controls.Add(lblOutSide)
            grpCircle.Controls.Add(lblMidSide)
            grpCross.Visible = False
            grpCircle.Visible = True
            grpRectangle.Visible = False
            grpDiamond.Visible = False
        ElseIf UnitDataN("graphicType") = 2 Then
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
        ElseIf UnitDataN("graphicType") = 3 Then
            grpDiamond.Controls.Add(lblOutSide)
            grpDiamond.Controls.Add(lblOutLen)
            grpDiamond.Controls.Add(lblOutLenX)
            grpDiamond.Controls.Add(lblOutLenY)
            grpDiamond.Controls.Add(lblMidSide)
            grpDiamond.Controls.Add(lblMidLen)
            grpDiamond.Controls.Add(lblMidLenX)
            grpDiamond.Controls.Add(lblMidLenY)
            lblOutLenY.Location = New Point(50, 57)
            lblMidLenY.Location = New Point(50, 128)
            grpCross.Visible = False
            grpCircle.Visible = False
            grpRectangle.Visible = False
            grpDiamond.Visible = True
        End If

        ' 入力内容の制限値を設定
        valCrossMidLenX.MaxValue = UnitDataN("crossOutLenX")
        valCrossMidLenY.MaxValue = UnitDataN("crossOutLenY")
        valCrossMidWidX.MaxValue = UnitDataN("crossOutWidX")
        valCrossMidWidY.MaxValue = UnitDataN("crossOutWidY")
        valCircleMidRadius.MaxValue = UnitDataN("circleOutRadius")
        valRectangleMidLenX.MaxValue = UnitDataN("rectangleOutLenX")
        valRectangleMidLenY.MaxValue = UnitDataN("rectangleOutLenY")
        valDiamondMidLenX.MaxValue = UnitDataN("diamondOutLenX")
        valDiamondMidLenY.MaxValue = UnitDataN("diamondOutLenY")

        ' 入力内容の設定
        If UnitDataN("equalXY") = 1 Then
            ' With equalXY set to 1, each Y value is copied from its X counterpart and the Y
            ' inputs are disabled, so the shapes stay symmetric.
            valCrossOutLenY.Value = UnitDataN("crossOutLenX")
            valCrossOutWidY.Value = UnitDataN("crossOutWidX")
            valCrossMidLenY.Value = UnitDataN("crossMidLenX")
            valCrossMidWidY.Value = UnitDataN("crossMidWidX")
            valRectangleOutLenY.Value = UnitDataN("rectangleOutLenX")
            valRectangleMidLenY.Value = UnitDataN("rectangleMidLenX")
            valDiamondOutLenY.Value = UnitDataN("diamondOutLenX")
            valDiamondMidLenY.Value = UnitDataN("diamondMidLenx")
            valCrossOutLenY.Enabled = False
            valCrossOutWidY.Enabled = False
            valCrossMidLenY.Enabled = False
            valCrossMidWidY.Enabled = False
            valRectangleOutLenY.Enabled = False
            valRectangleMidLenY.Enabled = False
            valDiamondOutLenY.Enabled = False
            valDiamondMidLenY.Enabled = False
        Else
            valCrossOutLenY.Enabled = True
            valCrossOutWidY.Enabled = True
            valRectangleOutLenY.Enabled = True
            valDiamondOutLenY.Enabled = True

            ' The inner Y inputs can be edited only when midEmpty is nonzero.
            valCrossMidLenY.Enabled = (UnitDataN("midEmpty") <> 0)
            valCrossMidWidY.Enabled = (UnitDataN("midEmpty") <> 0)
            valRectangleMidLenY.Enabled = (UnitDataN("midEmpty") <> 0)
            valDiamondMidLenY.Enabled = (UnitDataN("midEmpty") <> 0)
        End If

        ' This block runs after the one above and sets the final enable state of every inner
        ' input. With equalXY=1 the inner Y inputs stay disabled even when midEmpty is nonzero.
        If UnitDataN("equalXY") = 1 Then
            valCrossMidLenX.Enabled = (UnitDataN("midEmpty") <> 0)
            valCrossMidLenY.Enabled = False
            valCrossMidWidX.Enabled = (UnitDataN("midEmpty") <> 0)
            valCrossMidWidY.Enabled = False
            valRectangleMidLenX.Enabled = (UnitDataN("midEmpty") <> 0)
            valRectangleMidLenY.Enabled = False
            valDiamondMidLenX.Enabled = (UnitDataN("midEmpty") <> 0)
            valDiamondMidLenY.Enabled = False
            valCircleMidRadius.Enabled = (UnitDataN("midEmpty") <> 0)
        Else
            valCrossMidLenX.Enabled = (UnitDataN("midEmpty") <> 0)
            valCrossMidLenY.Enabled = (UnitDataN("midEmpty") <> 0)
            valCrossMidWidX.Enabled = (UnitDataN("midEmpty") <> 0)
            valCrossMidWidY.Enabled = (UnitDataN("midEmpty") <> 0)
            valRectangleMidLenX.Enabled = (UnitDataN("midEmpty") <> 0)
            valRectangleMidLenY.Enabled = (UnitDataN("midEmpty") <> 0)
            valDiamondMidLenX.Enabled = (UnitDataN("midEmpty") <> 0)
            valDiamondMidLenY.Enabled = (UnitDataN("midEmpty") <> 0)
            valCircleMidRadius.Enabled = (UnitDataN("midEmpty") <> 0)
        End If

        ' 表示内容の設定
        If UnitDataN("showInputImage") = 0 Then
            ' Image saving is enabled only when showInputImage is 0.
            btnImageSave.Enabled = True
        Else
            btnImageSave.Enabled = False
        End If

        ' Warning labels and the caution text are cleared here; UpdateMessage, called just before
        ' during load and again on each update, can set the caution again.
        lblModelRegWarnMsg.Visible = False
        lblModelRegWarnMsg2.Visible = False
        figsetModel.CautionMessage = ""


    End Sub

    ''' <summary>
    ''' Any nonzero ModelExistState counts as an existing model.
    ''' </summary>
    Private Function CheckExistModelData() As Boolean
        If UnitDataN("ModelExistState") = 0 Then
            CheckExistModelData = False
        Else
            CheckExistModelData = True
        End If
    End Function

    ''' <summary>
    ''' Any nonzero checkModelData counts as valid model data; UpdateMessage relies on this result.
    ''' </summary>
    Private Function checkModelData() As Boolean
        If UnitDataN("checkModelData") = 0 Then
            checkModelData = False
        Else
            checkModelData = True
        End If
    End Function
    ''' <summary>
    ''' Clears the caution text when the model data is valid and otherwise leaves the message to
    ''' registerModelMessage.
    ''' </summary>
    Private Sub UpdateMessage()
        If checkModelData() = True Then
            figsetModel.CautionMessage = ""
        Else
            Call registerModelMessage()

        End If
    End Sub

    ''' <summary>
    ''' While a model figure is being created, the detail button and image registration are locked,
    ''' and with camera input (inputType 0) so is the input type group. The current saveModelimage
    ''' flag is kept in prevSaveModelFlag so that cancelling can restore the save checkbox. Any
    ''' other mode unlocks these controls and resets the model image group.
    ''' </summary>
    Private Sub figsetModel_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetModel.ModeChanged
        Select Case tcNormal.SelectedIndex
            Case TAB_MODEL
                If e.Mode = FZ_CustomControl.FigEditMode.Created Then
                    Me.chkSaveModelImage.Visible = True
                    Me.grpImageRegist.Enabled = False
                    btnModelDeteil.Enabled = False
                    If UnitDataN("saveModelimage") = 1 Then
                        prevSaveModelFlag = True
                    Else
                        prevSaveModelFlag = False
                    End If
                    If UnitDataN("inputType") = 0 Then
                        grpInputType.Enabled = False
                    End If
                Else
                    Me.chkSaveModelImage.Visible = False
                    Me.btnModelDeteil.Enabled = True
                    Me.chkImageKind.Enabled = True
                    Me.grpImageRegist.Enabled = True
                    Call resetGrpModelImageControl()
                    Me.grpInputType.Enabled = True
                End If
        End Select
    End Sub

    Private Sub figsetModel_FigureCanceled(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetModel.FigureCanceled
        ' Puts the save-model-image checkbox back to the state recorded when creation started, so
        ' a cancelled figure does not change that choice.
        Me.chkSaveModelImage.Checked = prevSaveModelFlag
    End Sub

End Class
