' Loads per-camera settings from the unit data store into this form's controls, rearranges shared
' controls, and handles camera changes, view-mode changes and figure editing. Settings are read
' with UnitDataS or UnitDataN under keys that mostly end in the camera number, and comma-separated
' values are picked apart by field position. A camera change saves the previous camera's zoom,
' stores the new number in iCameraNo, then runs DataLoad and then ChangeTabDispay, which relies on
' the iCameraColor value that DataLoad sets. UpdateTargetData repeats most of DataLoad's reads
' while _updateFlag is 1.
Imports CameraImageSupport

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Returns the second comma field of "CameraModel&lt;n&gt;", e.g. "A,B" gives "B"; an unset
    ''' value, or one with no comma (index 1 throws into the Catch), gives "".
    ''' </summary>
    Private Function GetCameraSerial(ByVal cameraNo As Integer) As String
        Dim retV As String = ""
        Try
            Dim val As String = UnitDataS("CameraModel" & cameraNo.ToString)
            If val <> "" Then
                retV = val.Split(",".ToCharArray)(1)
            End If
        Catch ex As Exception
        End Try
        Return retV
    End Function

    ''' <summary>
    ''' Returns the first field of "_light&lt;n&gt;" only when its second field is not "0": "L,0"
    ''' gives "" and "L,2" gives "L"; a value with no second field ends up as "" through the Catch.
    ''' </summary>
    Private Function GetOutsideLightTypeName(ByVal cameraNo As Integer) As String
        Dim retV As String = ""
        Try
            Dim val As String = UnitDataS("_light" & cameraNo.ToString)
            If val <> "" Then
                Dim commaSplitData() As String = val.Split(",".ToCharArray)
                If commaSplitData(1) <> "0" Then
                    retV = commaSplitData(0)
                End If
            End If
        Catch ex As Exception
        End Try
        Return retV
    End Function

    ''' <summary>
    ''' First comma field of "internalLightModelInfo&lt;n&gt;", or "" when the item is empty.
    ''' </summary>
    Private Function GetInternalLightTypeName(ByVal cameraNo As Integer) As String
        Dim retV As String = ""
        Try
            Dim val As String = UnitDataS("internalLightModelInfo" & cameraNo.ToString)
            If val <> "" Then
                retV = val.Split(",".ToCharArray)(0)
            End If
        Catch ex As Exception
        End Try
        Return retV
    End Function

    ''' <summary>
    ''' Third field (index 2) of the same item GetInternalLightTypeName reads; a value with fewer
    ''' than three fields throws, and the Catch returns "".
    ''' </summary>
    Private Function GetInternalLightSerialIn(ByVal cameraNo As Integer) As String
        Dim retV As String = ""
        Try
            Dim val As String = UnitDataS("internalLightModelInfo" & cameraNo.ToString)
            If val <> "" Then
                retV = val.Split(",".ToCharArray)(2)
            End If
        Catch ex As Exception
        End Try
        Return retV
    End Function

    Private Sub DataSave()
    End Sub

    ''' <summary>
    ''' Pushes the stored settings for the camera in iCameraNo into the controls and fixes the
    ''' layout; the whole body sits in one Try, so an exception skips every later step.
    ''' </summary>
    Private Sub DataLoad()
        Try
            ' Figure slot 0 is set to the one-element array {7}; figSetArea_FigureChanged later
            ' compares edits against slot 0 through CheckFigureRegister.
            Dim figArray As Integer() = {7}
            SetUnitFigure(0, figArray)

            ' カメラ情報初期処理
            InitByCameraInfo()

            ''-----------------------------------------------------
            '' 共通部品のリサイズ、再配置
            ''-----------------------------------------------------
            'カメラ選択非表示
            grpSelectCamera.Visible = False
            'カメラ設定
            grpCameraSetting.Location = New System.Drawing.Point(3, 8)
            '部分撮像
            grpPartial.Location = New System.Drawing.Point(3, 129)
            'ストロボ出力設定
            grpStrobeSetting.Location = New System.Drawing.Point(3, 249)
            ' With the camera selector hidden, the strobe rows move up to y 22, 48 and 72, and the
            ' strobe group shrinks to 361x110 to fit them.
            lblSTGOUTCameraNo.Visible = False
            cmbSTGOUTCameraNo.Visible = False
            lblSTGOUTCameraNoWarning.Visible = False
            lblStepDelay.Location = New System.Drawing.Point(9, 22)
            lblStepDelayValue.Location = New System.Drawing.Point(194, 22)
            lblStepDelayUnit.Location = New System.Drawing.Point(251, 22)
            numStepDelay.Location = New System.Drawing.Point(281, 22)
            lblPulseWidth.Location = New System.Drawing.Point(9, 48)
            lblPulseWidthValue.Location = New System.Drawing.Point(194, 48)
            lblPulseWidthUnit.Location = New System.Drawing.Point(251, 48)
            numPulseWidth.Location = New System.Drawing.Point(281, 48)
            lblPulsePolarity.Location = New System.Drawing.Point(9, 72)
            rdoPulsePlus.Location = New System.Drawing.Point(162, 72)
            rdoPulseMinus.Location = New System.Drawing.Point(258, 72)
            grpStrobeSetting.Size = New System.Drawing.Size(361, 110)
            ' A negative actMode swaps the read-only model labels for editable combos; any other
            ' mode hides the combos instead.
            If actMode < 0 Then
                ''カメラ機種グループ
                CameraType.Visible = False
                lblCameraSerial.Visible = False

                ''照明機種グループ
                LightTypeIn.Visible = False
                LightSerialIn.Visible = False

                ''フォーカスカグループ
                FocusType.Visible = False
                FocusNonCont.Visible = False
                FocusSerial.Visible = False

                ''カメラ機種設定グループ（cmbCameraModel)
                Dim textArray() As String = Split(UnitDataS("cameraModel" & iCameraNo.ToString), ",")
                cmbCameraModel.Text = textArray(0)
                cmbCameraModel.Refresh()

                ''内部照明型式（cmbInternalLightModel)
                Dim strw As String = UnitDataS("internalLightModelInfo" & iCameraNo.ToString)
                textArray = Nothing
                textArray = Split(strw, ",")
                cmbInternalLightModel.Text = textArray(0)
                cmbInternalLightModel.Refresh()

                ''フォーカス型式Ａグループ（cmbLensModel)
                strw = UnitDataS("lensModelInfo" & iCameraNo.ToString)
                textArray = Nothing
                textArray = Split(strw, ",")
                cmbLensModel.Text = textArray(0)
                cmbLensModel.Refresh()

                ''カメラ機種設定グループ
                Dim grouptopX As Integer = 10
                Dim groupTopY As Integer = 67
                Dim groupWidth As Integer = 340
                Dim groupHeight As Integer = 50
                Dim nameposX As Integer = 150
                Dim txtposX As Integer = 20
                Dim ybase As Integer = 20
                grpCameraModelSetFHV.Bounds = New Rectangle(grouptopX, groupTopY, groupWidth, groupHeight)
                cmbCameraModel.Location = New System.Drawing.Point(nameposX, ybase)
                LabelEx3.Location = New System.Drawing.Point(txtposX, ybase)
                ''照明機種名称
                groupTopY = groupTopY + groupHeight
                grpLightModelSet.Bounds = New Rectangle(grouptopX, groupTopY, groupWidth, groupHeight)
                cmbInternalLightModel.Location = New System.Drawing.Point(nameposX, ybase)
                LabelEx4.Location = New System.Drawing.Point(txtposX, ybase)
                ''フォーカス機種名称
                groupTopY = groupTopY + groupHeight
                grpFocusModelSet.Bounds = New Rectangle(grouptopX, groupTopY, groupWidth, groupHeight)
                cmbLensModel.Location = New System.Drawing.Point(nameposX, ybase)
                FocusTitel.Location = New System.Drawing.Point(txtposX, ybase)

            Else
                cmbCameraModel.Visible = False
                cmbInternalLightModel.Visible = False
                cmbLensModel.Visible = False
            End If

            ' Light mode is applied here only while bInit is False; a value other than 0 or 1
            ' leaves the light selection untouched.
            If bInit = False Then
                lightMode = CInt(UnitDataN("lightMode" & iCameraNo.ToString))
                If lightMode = 0 Then
                    '透過
                    InternalLightSelectSetting_Release()
                ElseIf lightMode = 1 Then
                    '落射
                    InternalLightSelectSetting()
                End If
            End If

            ''Exposure
            Dim exposureVal As Double = UnitDataN("exposureTime")
            ' The handler is detached so that loading the stored exposure does not run
            ' numExposureTimeDirect_ValueChanged, and it is attached again right after.
            RemoveHandler numExposureTimeDirect.ValueChanged, AddressOf numExposureTimeDirect_ValueChanged
            numExposureTimeDirect.Value = exposureVal
            AddHandler numExposureTimeDirect.ValueChanged, AddressOf numExposureTimeDirect_ValueChanged


            ''Gain
            Dim gainVal As Double = UnitDataN("gain")
            RemoveHandler sldCameraGain.ValueChanged, AddressOf sldCameraGain_ValueChanged
            sldCameraGain.Measurement = gainVal
            AddHandler sldCameraGain.ValueChanged, AddressOf sldCameraGain_ValueChanged

            ' Partial Start/Stop
            limsldPartial.DataIdentLow = ""
            limsldPartial.DataIdentUpp = ""
            LoadPartial()
            limsldPartial.DataIdentLow = "startY"
            limsldPartial.DataIdentUpp = "endY"

            ''Exposure CommandChange
            numExposureTimeDirect.UpdateTargetData()

            ''Gain CommandChange
            sldCameraGain.DataIdent = ""
            sldCameraGain.UpdateTargetData()
            sldCameraGain.DataIdent = "gain"

            ''リセット方法の自動ロード
            rdoResetModeRollingShutter.UpdateTargetData()
            rdoResetModeGlobalReset.UpdateTargetData()

            ''ストロボセレクト
            stgoutCameraNo = CInt(UnitDataN("stgoutSelect"))
            cmbSTGOUTCameraNo.SelectedValue = stgoutCameraNo

            ''Strobe
            numStepDelay.DataIdent = "strobeDelay"
            ' The labels show derived figures, e.g. a step delay of 2 shows 2*30+90 = 150 and a
            ' pulse width of 3 shows 90.
            lblStepDelayValue.Text = CInt(numStepDelay.Value * 30 + 90).ToString
            numPulseWidth.DataIdent = "pulseWidth"
            lblPulseWidthValue.Text = CInt(numPulseWidth.Measurement * 30).ToString
            rdoPulsePlus.DataIdent = "pulsePolarity"
            rdoPulseMinus.DataIdent = "pulsePolarity"

            LoadLight()

            ''ViewImage, OutImageのデフォルトロード
            If bInit = False Then cmbViewImage.SelectedIndex = 0

            Dim outputImage As Double = UnitDataN("outputImage")
            Dim inputPattern As Double = UnitDataN("inputPattern")
            ' The output-image combo index comes from the pair of stored outputImage and
            ' inputPattern values, not from a single item.
            Dim outImageIndex As Integer = clsTypeOutImageManager.GetIndexFromValue(outputImage, inputPattern)
            cmbOutImage.SelectedIndex = outImageIndex

            ''ラインブライトネス設定
            DataLoadLineBright()

            ' カメラカラー
            Dim iColor As Integer = CommonDefine.BW
            ' Colour is decided from the first "/" part of "_whiteBalance": three comma fields
            ' mean colour; with more fields, colour unless the fourth is "0.000". So "1,1,1" is
            ' colour, "1,1,1,0.000" is monochrome, and an empty item stays BW.
            Dim strColor As String = UnitDataS("_whiteBalance")
            If strColor <> "" Then
                Dim colorStrArr() As String = strColor.Split("/".ToCharArray)
                Dim val() As String = colorStrArr(0).Split(",".ToCharArray)
                If UBound(val) = 2 Then
                    iColor = CommonDefine.COLOR
                Else
                    If val(3) <> "0.000" Then
                        iColor = CommonDefine.COLOR
                    End If
                End If
            End If

            ' ChangeTabDispay reads this value to hide tab 4 for monochrome cameras.
            iCameraColor = iColor

            ''Lens設定を読み込む
            ctrLensSetting.DataLoad(iCameraNo, ITEM_NAME)

            ''PointAppointment
            rdoPoint.Checked = True
            ''グループ名は文字列が長すぎるので短く変更
            grpPointSet.TitleText = GetText("PointAppointment")
            lblPintMemo.Visible = True
            btnDelete.Visible = True
            lstPointSet.Visible = True
            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False
            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False
            UpdateCalibPara()

            ' Every calibration control is bound to the single "calibParameter" item.
            Me.btnRegion.DataIdent = "calibParameter"
            Me.btnSampling.DataIdent = "calibParameter"
            btnModel.DataIdent = "calibParameter"
            cmbOriginPoint.DataIdent = "calibParameter"
            cmbPoint.DataIdent = "calibParameter"
            btnEdit.DataIdent = "calibParameter"
            btnMakeCalib.DataIdent = "calibParameter"
            btnDelete.DataIdent = "calibParameter"
            numBai.DataIdent = "calibParameter"
            rdoVal.DataIdent = "calibParameter"
            rdoPoint.DataIdent = "calibParameter"
            rdoSampling.DataIdent = "calibParameter"

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the current camera's values into the controls while _updateFlag is 1. Unlike
    ''' DataLoad, it leaves the layout alone, applies the light mode whatever bInit is, and does not
    ''' reset the view image or the point-set panel.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        _updateFlag = 1

        ' カメラ情報初期処理
        InitByCameraInfo()

        ' Exposure
        Dim exposureVal As Double = UnitDataN("exposureTime")
        RemoveHandler numExposureTimeDirect.ValueChanged, AddressOf numExposureTimeDirect_ValueChanged
        numExposureTimeDirect.Value = exposureVal
        AddHandler numExposureTimeDirect.ValueChanged, AddressOf numExposureTimeDirect_ValueChanged

        ' Gain
        Dim gainVal As Double = UnitDataN("gain")
        RemoveHandler sldCameraGain.ValueChanged, AddressOf sldCameraGain_ValueChanged
        sldCameraGain.Measurement = gainVal
        AddHandler sldCameraGain.ValueChanged, AddressOf sldCameraGain_ValueChanged

        ' Partial Start/Stop
        limsldPartial.DataIdentLow = ""
        limsldPartial.DataIdentUpp = ""
        LoadPartial()
        limsldPartial.DataIdentLow = "startY"
        limsldPartial.DataIdentUpp = "endY"

        ''ストロボセレクト
        stgoutCameraNo = CInt(UnitDataN("stgoutSelect"))
        ' The strobe labels are recomputed with the same formulas as in DataLoad, e.g. a step
        ' delay of 1 gives 120.
        cmbSTGOUTCameraNo.SelectedValue = stgoutCameraNo


        lblStepDelayValue.Text = CInt(numStepDelay.Value * 30 + 90).ToString
        lblPulseWidthValue.Text = CInt(numPulseWidth.Measurement * 30).ToString

        ''光源モード設定
        cmbBoxLightMode.SelectedIndex = CInt(UnitDataN("lightMode" & iCameraNo.ToString))
        lightMode = CInt(UnitDataN("lightMode" & iCameraNo.ToString))
        If lightMode = 0 Then
            '透過
            InternalLightSelectSetting_Release()
        ElseIf lightMode = 1 Then
            '落射
            InternalLightSelectSetting()
        End If
        'Light

        LoadLight()

        'Lens
        ctrLensSetting.DataLoad(iCameraNo, ITEM_NAME)

        ''ViewImage, OutputImageのデフォルトロード
        Dim outputImage As Double = UnitDataN("outputImage")
        Dim inputPattern As Double = UnitDataN("inputPattern")
        Dim outImageIndex As Integer = clsTypeOutImageManager.GetIndexFromValue(outputImage, inputPattern)
        cmbOutImage.SelectedIndex = outImageIndex

        ''ラインブライトネス設定
        DataLoadLineBright()

        ' カメラカラー
        Dim iColor As Integer = CommonDefine.BW
        ' Same white-balance colour rule as DataLoad.
        Dim strColor As String = UnitDataS("_whiteBalance")
        If strColor <> "" Then
            Dim colorStrArr() As String = strColor.Split("/".ToCharArray)
            Dim val() As String = colorStrArr(0).Split(",".ToCharArray)
            If UBound(val) = 2 Then
                iColor = CommonDefine.COLOR
            Else
                If val(3) <> "0.000" Then
                    iColor = CommonDefine.COLOR
                End If
            End If

        End If

        iCameraColor = iColor

        ' Like DataLoad, only a negative actMode refreshes the model combos from the first field
        ' of each stored model string.
        If actMode < 0 Then

            ''カメラ機種設定グループ（cmbCameraModel)
            Dim textArray() As String = Split(UnitDataS("cameraModel" & iCameraNo.ToString), ",")
            cmbCameraModel.Text = textArray(0)
            cmbCameraModel.Refresh()

            ''内部照明型式（cmbInternalLightModel)
            Dim strw As String = UnitDataS("internalLightModelInfo" & iCameraNo.ToString)
            textArray = Nothing
            textArray = Split(strw, ",")
            cmbInternalLightModel.Text = textArray(0)
            cmbInternalLightModel.Refresh()

            ''フォーカス型式Ａグループ（cmbLensModel)
            strw = UnitDataS("lensModelInfo" & iCameraNo.ToString)
            textArray = Nothing
            textArray = Split(strw, ",")
            cmbLensModel.Text = textArray(0)
            cmbLensModel.Refresh()

        End If

        UpdateCalibPara()


        ' Cleared only after every step above has run.
        _updateFlag = 0

    End Function

    ''' <summary>
    ''' Tabs 0, 4 and 5 start visible each time; a monochrome camera then gets "NODISP" on tab 4.
    ''' The Tags are set before tcNormal is handed to tsbNormal, so it receives them already in
    ''' place.
    ''' </summary>
    Private Sub ChangeTabDispay()
        ' ダイクロプリズム順序組み合わせ, レンズ設定, ストロボ設定, アライメント は表示されるように
        Me.tcNormal.TabPages(0).Tag = ""
        Me.tcNormal.TabPages(4).Tag = ""
        Me.tcNormal.TabPages(5).Tag = ""
        If iCameraColor = CommonDefine.BW Then
            Me.tcNormal.TabPages(4).Tag = "NODISP"
        End If
        tsbNormal.TabControl = tcNormal

    End Sub
    ''' <summary>
    ''' Order matters here: the old camera's view is saved first, then the new number is stored and
    ''' read back into iCameraNo, DataLoad sets iCameraColor, and only then does ChangeTabDispay use
    ''' it.
    ''' </summary>
    Private Sub cmbCameraNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraNo.SelectedIndexChanged
        Dim preCameraNoIdx As Integer = prevCameraNo
        ' Only an index from 0 to maxCameraCount-1 is saved, so a previous value of -1 skips
        ' saving the magnification and origin.
        If preCameraNoIdx >= 0 And preCameraNoIdx < maxCameraCount Then
            magnification(preCameraNoIdx) = imgMain.GetMagnification()
            pointOrigin(preCameraNoIdx) = imgMain.origin
            bSetMagnification(preCameraNoIdx) = True
        End If

        ''2012.1.12 改定bug対策
        ''1.0↓
        UnitDataN("cameraNo") = CInt(cmbCameraNo.SelectedValue)
        ''1.0↑
        iCameraNo = CInt(UnitDataN("cameraNo"))
        DispCommonParam()

        ImageUpdate()
        DataLoad()

        ' 不要なタブ削除
        ChangeTabDispay()

        ''WhiteBalance
        Call setWhiteBalanceLimit()
        SelectedCameraChanged(cmbCameraNo.SelectedIndex)

        ' While bIsCameraModelChanging is set, the model selector is not re-initialised for this
        ' form.
        If bIsCameraModelChanging = False Then
            Me.ctlCameraModelSelect0.InitControl(Me)
        End If
    End Sub

    ''' <summary>
    ''' Also runs when the light mode combo changes. Input-list view picks the 4- or 8-image layout
    ''' from the input pattern's numeric value (0 gives IMAGE_LIST_4), list views disable image
    ''' choice and line-bright controls, and individual view shows line-bright controls only while
    ''' tab 1 is selected.
    ''' </summary>
    Private Sub rdoViewMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoIndividualView.CheckedChanged, rdoViewInputList.CheckedChanged, rdoViewOutputList.CheckedChanged, cmbBoxLightMode.SelectedIndexChanged
        Dim kind As TypeCommonMacro.ViewModeKind = GetViewMode()

        Select Case kind
            Case TypeCommonMacro.ViewModeKind.IMAGE_LIST
                If CInt(GetInputPattern()) = 0 Then
                    SetDispImageSetting(TypeCommonMacro.DispImageKind.IMAGE_LIST_4)
                Else
                    SetDispImageSetting(TypeCommonMacro.DispImageKind.IMAGE_LIST_8)
                End If
                cmbViewImage.Enabled = False
                ChangeVisibleLineBright(False)

            Case TypeCommonMacro.ViewModeKind.FILTER_LIST
                SetDispImageSetting(TypeCommonMacro.DispImageKind.FILTER_LIST)
                cmbViewImage.Enabled = False
                ChangeVisibleLineBright(False)

            Case TypeCommonMacro.ViewModeKind.INDIVIDUAL
                SetDispImageSetting(TypeCommonMacro.DispImageKind.INDIVIDUAL)
                cmbViewImage.Enabled = True
                Dim bLineBright As Boolean = (tcNormal.SelectedIndex = 1)
                ChangeVisibleLineBright(bLineBright)
        End Select
    End Sub

    Private Sub cmbViewImage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbViewImage.SelectedIndexChanged
        SetDispImageSetting(TypeCommonMacro.DispImageKind.INDIVIDUAL)
    End Sub

    ''' <summary>
    ''' Re-applies the display layout for the current view mode using the same 4-or-8 mapping as
    ''' rdoViewMode_CheckedChanged.
    ''' </summary>
    Private Sub rboInputPattern_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rboInputPattern8.CheckedChanged, rboInputPattern4.CheckedChanged
        Dim kind As TypeCommonMacro.ViewModeKind = GetViewMode()
        If kind = TypeCommonMacro.ViewModeKind.INDIVIDUAL Then
            SetDispImageSetting(TypeCommonMacro.DispImageKind.INDIVIDUAL)
        ElseIf kind = TypeCommonMacro.ViewModeKind.FILTER_LIST Then
            SetDispImageSetting(TypeCommonMacro.DispImageKind.FILTER_LIST)
        Else

            If CInt(GetInputPattern()) = 0 Then
                SetDispImageSetting(TypeCommonMacro.DispImageKind.IMAGE_LIST_4)
            Else
                SetDispImageSetting(TypeCommonMacro.DispImageKind.IMAGE_LIST_8)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The calibration cursor is drawn only on the CALIB tab in point mode; the input-time label is
    ''' refreshed on every display update.
    ''' </summary>
    Private Sub imgMain_DisplayUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgMain.DisplayUpdate
        ''Calib
        If tcNormal.SelectedIndex = CommonDefine.TAB_INDEX.CALIB And rdoPoint.Checked = True Then
            DrawCalibCursor()
        End If
        ''Int-T
        Dim integrationTimeVal As Double = UnitDataN("inputTime")
        lblInputTimeValue.Text = integrationTimeVal.ToString & inputTimeUnitText
    End Sub

    ''' <summary>
    ''' Only a checked 4-pattern radio gives PATTERN_4; every other state, including neither radio
    ''' checked, gives PATTERN_8.
    ''' </summary>
    Private Function GetInputPattern() As TypeCommonMacro.ImageInputPattern
        If rboInputPattern4.Checked = True Then
            Return TypeCommonMacro.ImageInputPattern.PATTERN_4
        Else
            Return TypeCommonMacro.ImageInputPattern.PATTERN_8
        End If
    End Function

    ''' <summary>
    ''' Input list wins over output list; with neither checked, the view mode is individual.
    ''' </summary>
    Private Function GetViewMode() As TypeCommonMacro.ViewModeKind
        If rdoViewInputList.Checked Then
            Return TypeCommonMacro.ViewModeKind.IMAGE_LIST
        ElseIf rdoViewOutputList.Checked Then
            Return TypeCommonMacro.ViewModeKind.FILTER_LIST
        Else
            Return TypeCommonMacro.ViewModeKind.INDIVIDUAL
        End If
    End Function
    ''' <summary>
    ''' Runs on both change and cancel, but only while the figure identifier is 0, i.e. not during
    ''' the area edit that btnAreaSet_Click starts with identifier 3.
    ''' </summary>
    Private Sub figSetArea_FigureChanged(ByVal sender As Object, ByVal e As EventArgs) Handles figSetArea.FigureChanged, figSetArea.FigureCanceled
        If figSetArea.DataIdentNum_Figure = 0 Then
            '図形非選択のとき
            Dim currentFigNo As Integer = 0
            CheckFigureRegister(currentFigNo, figSetArea, GetText("FailedRegisterModel"))
        End If
    End Sub

    ''' <summary>
    ''' Puts back the panels and buttons of the selected tab once editing ends; it is called from
    ''' figSetArea_ModeChanged and does nothing before bInit is set.
    ''' </summary>
    Private Sub figSetArea_EditFinished(ByVal sender As Object, ByVal e As System.EventArgs)
        If bInit Then
            Dim SelectedTabIndex As Integer = tcNormal.SelectedIndex

            figSetArea.Visible = False
            If SelectedTabIndex = CommonDefine.TAB_INDEX.LINE_BRIGHT Then
                grppnlFigureSetI.Visible = False
                grppnlImageSetI.Visible = True
            ElseIf SelectedTabIndex = CommonDefine.TAB_INDEX.CALIB Then
                GroupPanel6.Visible = True
                btn1Shot.Visible = True
                btnViewChange.Visible = True
                grpCalib.Visible = True
                Me.grpPointSet.Visible = True
                If Me.rdoSampling.Checked Then
                    '校正情報ボタンにフォーカスをうつす
                    Me.lstPointSet.Focus()
                    CheckSamplingFase()
                End If
                ' The sampling counter returns to 0 each time an edit on the calibration tab ends.
                Me.UnitDataN("operateSamplingNo") = 0
            ElseIf SelectedTabIndex = CommonDefine.TAB_INDEX.AREA_SETTING Then
                grppnlFigureSetF.Visible = False
                grppnlImageSetF.Visible = True
                btn1Shot.Visible = True
                btnViewChange.Visible = True
            End If
            tsbNormal.Enabled = True
            grpLenSet3.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Compares the figure being edited with registered figure figureNo. The low 16 bits of element
    ''' 0 act as a length, and the arrays are compared over Ceiling(length/4) elements, e.g. a low
    ''' word of 10 compares elements 0 to 2. On any difference, the control gets the registered kind
    ''' and data back and the message is shown.
    ''' </summary>
    Private Sub CheckFigureRegister(ByVal figureNo As Integer, ByRef figsetTarget As FZ_CustomControl.FigureSetControl, ByVal message As String)
        Dim currentFigPara(0) As Integer
        figsetTarget.GetFigureData(currentFigPara)
        Dim figKind As Integer
        Dim registedFig(0) As Integer
        GetUnitFigure(figureNo, figKind, registedFig)
        Dim isSameFig As Boolean = True
        Dim cfLastIndex As Integer = currentFigPara(0) And &HFFFF
        Dim rfLastIndex As Integer = registedFig(0) And &HFFFF
        ' Different low words count as different figures at once; a length of 0 runs no loop and
        ' counts as the same figure.
        If cfLastIndex = rfLastIndex Then
            For idx As Integer = 0 To CInt(Math.Ceiling(rfLastIndex / 4)) - 1
                If currentFigPara(idx) <> registedFig(idx) Then
                    isSameFig = False
                    Exit For
                End If
            Next idx
        Else
            isSameFig = False
        End If
        If isSameFig = False Then
            figsetTarget.FigureKind = figKind
            figsetTarget.SetFigureData(registedFig)
            FZ_CustomControl.MessageDialog.Show(message, GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub
    ''' <summary>
    ''' Mode 1 starts editing: the through-display state is saved and switched off, capture buttons
    ''' and the tab bar are disabled, and imgMain is attached. Any other mode ends editing and
    ''' restores them, turning through display back on only if it was on before.
    ''' </summary>
    Private Sub figSetArea_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figSetArea.ModeChanged
        If e.Mode = 1 Then
            'ウィンドウ上でx回画像を取得.ﾌﾞﾚ回避
            bPrevfigSetAreaThFreDiv = bThFreDiv
            If bThFreDiv = True Then ChangeThroughDisp(False)

            btnViewChange.Enabled = False
            btn1Shot.Enabled = False

            figSetArea.ImageWindow = imgMain

            tsbNormal.Enabled = False
        Else
            figSetArea_EditFinished(sender, e)

            btnViewChange.Enabled = True
            btn1Shot.Enabled = True
            If bPrevfigSetAreaThFreDiv = True Then
                ChangeThroughDisp(bPrevfigSetAreaThFreDiv)
            End If

            figSetArea.ImageWindow = Nothing

            tsbNormal.Enabled = True

        End If

    End Sub


    ''' <summary>
    ''' Moves figSetArea into the figure panel of the line-bright or area tab and starts editing
    ''' with figure identifier 3; on other tabs the control stays wherever it was.
    ''' </summary>
    Private Sub btnAreaSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAreaSet.Click
        If bInit Then
            Dim SelectedTabIndex As Integer = tcNormal.SelectedIndex
            Select Case SelectedTabIndex
                Case CommonDefine.TAB_INDEX.LINE_BRIGHT '4
                    grppnlFigureSetI.Controls.Add(figSetArea)
                    grppnlFigureSetI.Visible = True
                    grppnlImageSetI.Visible = False
                Case CommonDefine.TAB_INDEX.AREA_SETTING
                    btn1Shot.Visible = False
                    btnViewChange.Visible = False

                    grppnlFigureSetF.Controls.Add(figSetArea)
                    grppnlFigureSetF.Visible = True
                    grppnlFigureSetF.Location = New Point(0, 0)
                    grppnlImageSetF.Visible = False
            End Select


            tsbNormal.Enabled = False
            grpLenSet3.Enabled = False

            figSetArea.DeleteDisable = False
            figSetArea.Visible = True
            figSetArea.DataIdentNum_Figure = 3
            figSetArea.SwitchEditMode()

            imgMain.Refresh()

        End If
    End Sub

    ''' <summary>
    ''' On the line-bright tab and tab index 6, the shared lens group is added to the selected page,
    ''' which takes it off the page that held it before, and is resized to 92 high with the density
    ''' controls hidden; other tabs are left unchanged.
    ''' </summary>
    Private Sub DispCommonParam()
        Dim selectedTabIndex As Integer = tcNormal.SelectedIndex

        Select Case selectedTabIndex
            Case CommonDefine.TAB_INDEX.LINE_BRIGHT '4
                ' トグル状態の更新
                UpdateWhiteBalanceState()

                sldDensity.Visible = False
                lblDensityComment1.Visible = False
                lblIrisDensity.Visible = False
                lblAreaComment1.Text = Me.GetText("AreaComment1")
                lblAreaComment2.Text = Me.GetText("AreaComment2")
                grpLenSet3.Height = 92
                tcNormal.TabPages(selectedTabIndex).Controls.Add(grpLenSet3)
                grpLenSet3.Visible = True

            Case 6 'AREA_SETTING = 6
                sldDensity.Visible = False
                lblDensityComment1.Visible = False
                lblIrisDensity.Visible = False
                lblAreaComment1.Text = Me.GetText("AreaComment1")
                lblAreaComment2.Text = Me.GetText("AreaComment2")
                grpLenSet3.Height = 92
                tcNormal.TabPages(selectedTabIndex).Controls.Add(grpLenSet3)
                grpLenSet3.Visible = True
        End Select
    End Sub

End Class
