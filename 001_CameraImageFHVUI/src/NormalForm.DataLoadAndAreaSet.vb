' Loads per-camera settings from unit data into the NormalForm controls and drives the area-figure
' editing flow. DataLoad and UpdateTargetData both read keys that end in iCameraNo (for example
' "whiteBalance0"). They fill the camera, lens, white-balance and model controls, and they show
' exactly one of five light-setting controls, chosen from the light type name. btnAreaSet_Click
' moves the shared figSetArea into the current tab's panel and toggles its edit mode; the
' ModeChanged event that follows runs figSetArea_EditFinished, which restores the panels and
' re-enables the toolbar and grpLenSet3. SaveCurrentZoomParam and SelectedCameraChanged keep zoom
' and origin per camera in shared arrays, for camera 0 only.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '処理項目固有処理（プロパティや共有変数への反映）をします。
    '処理項目の設定が初期化せれた時、パラメータ選択設定が変更された時などにシステムから呼ばれます。
    Private Sub DataLoad()
        Dim slr As String           ' ホワイトバランス
        Dim sldata As String()      ' ホワイトバランスデータ

        Dim afigureKind As String
        Dim sInternalLightTypeName As String
        Dim sLensModelInfo As String
        Dim name() As String

        ' Layout values used only when actMode < 0: each model group box is 340 by 50 at x = 10,
        ' and each combo and label sits inside its group at y = 20.
        Dim btnLoc As Integer = 10
        Dim btnTopLoc As Integer = 10
        Dim btnWidth As Integer = 340
        Dim btnHeight As Integer = 50
        Dim lblWidth As Integer = 150
        Dim lblLeftLoc As Integer = 20
        Dim lblTopLoc As Integer = 20
        Dim grpSize As Rectangle

        ' Every step below sits inside one Try whose Catch discards the exception, so a failure
        ' part way through (for example an unparsable white-balance number) silently skips all
        ' later steps, including the calibParameter bindings at the end.
        Try
            '画像取込時の定型図の設定を行う。
            Dim fig(0) As Integer
            ' Registers unit figure slot 0 with a one-element array holding this fixed value
            ' before any controls are loaded.
            fig(0) = 4
            Call SetUnitFigure(0, fig)

            ctrlCameraSettingDigital.DataLoad(iCameraNo, False)
            ' Binding keys get the camera number appended, so camera 0 binds to
            ' "internalLightModelInfo0", "lensModelInfo0" and "cameraModel0".
            cmbInternalLightModel.DataIdent = "internalLightModelInfo" + iCameraNo.ToString
            cmbLensModel.DataIdent = "lensModelInfo" + iCameraNo.ToString
            cmbCameraModel.DataIdent = "cameraModel" + iCameraNo.ToString

            '機種設定　領域の反映
            If actMode < 0 Then
                '非表示項目
                CameraType.Visible = False
                lblCameraSerial.Visible = False
                LightTypeIn.Visible = False
                LightSerialIn.Visible = False
                FocusType.Visible = False
                FocusNonCont.Visible = False
                FocusSerial.Visible = False
                ' The stored model strings can hold several comma-separated fields; only the text
                ' before the first comma is shown in each combo.
                Dim CamModel As String = get_UnitDataS("cameraModel" + iCameraNo.ToString)
                Dim arrayCamModel() As String = Split(CamModel, ",")
                cmbCameraModel.Text = arrayCamModel(0)
                cmbCameraModel.Refresh()
                sInternalLightTypeName = get_UnitDataS("internalLightModelInfo" + iCameraNo.ToString)
                arrayCamModel = Nothing
                arrayCamModel = Split(sInternalLightTypeName, ",")
                cmbInternalLightModel.Text = arrayCamModel(0)
                cmbInternalLightModel.Refresh()
                sLensModelInfo = get_UnitDataS("lensModelInfo" + iCameraNo.ToString)
                arrayCamModel = Nothing
                arrayCamModel = Split(sLensModelInfo, ",")
                cmbLensModel.Text = arrayCamModel(0)
                cmbLensModel.Refresh()

                'グループボタンの位置変更
                btnTopLoc = 10
                btnLoc = 10
                btnWidth = 340
                btnHeight = 50
                lblWidth = 150
                lblLeftLoc = 20
                lblTopLoc = 20

                ' Stacks the three groups vertically by adding btnHeight each time: camera model
                ' at y = 10, light model at y = 60, focus model at y = 110.
                grpSize = New Rectangle(btnLoc, btnTopLoc, btnWidth, btnHeight)
                grpCameraModelSet.Bounds = grpSize
                cmbCameraModel.Location = New Point(lblWidth, lblTopLoc)
                LabelEx3.Location = New Point(lblLeftLoc, lblTopLoc)

                btnTopLoc = btnTopLoc + btnHeight
                grpSize = New Rectangle(btnLoc, btnTopLoc, btnWidth, btnHeight)
                grpLightModelSet.Bounds = grpSize
                cmbInternalLightModel.Location = New Point(lblWidth, lblTopLoc)
                LabelEx4.Location = New Point(lblLeftLoc, lblTopLoc)

                btnTopLoc = btnTopLoc + btnHeight
                grpSize = New Rectangle(btnLoc, btnTopLoc, btnWidth, btnHeight)
                grpFocusModelSet.Bounds = grpSize
                cmbLensModel.Location = New Point(lblWidth, lblTopLoc)
                FocusTitel.Location = New Point(lblLeftLoc, lblTopLoc)
            Else
                '画面非表示
                cmbCameraModel.Visible = False
                cmbInternalLightModel.Visible = False
                cmbLensModel.Visible = False
            End If

            ' A lightMode of 0 takes the name from GetOutsideLightTypeName and any other value
            ' from GetInternalLightTypeName, so the same number decides both the name source and
            ' the fallback panel below.
            lightMode = get_UnitDataN("lightMode" + iCameraNo.ToString)
            If lightMode = 0 Then
                lightTypeName(iCameraNo) = GetOutsideLightTypeName(iCameraNo)
            Else
                lightTypeName(iCameraNo) = GetInternalLightTypeName(iCameraNo)
            End If
            'ライトによる画面読み込み処理
            Select Case lightTypeName(iCameraNo)
                Case "FL-MD90MC", "FL-MD180MC"
                    Me.ctrlLightSettingMDMC.Visible = True
                    Me.ctrlLightSettingTCC1PS.Visible = False
                    Me.ctrlLightSettingFH.Visible = False
                    Me.ctrlLightSettingLTMFull.Visible = False
                    Me.ctrlLightSettingLTMSingle.Visible = False
                    ctrlLightSettingMDMC.DataLoad(iCameraNo, False)
                Case "FL-TCC1PS"
                    Me.ctrlLightSettingMDMC.Visible = False
                    Me.ctrlLightSettingTCC1PS.Visible = True
                    Me.ctrlLightSettingFH.Visible = False
                    Me.ctrlLightSettingLTMFull.Visible = False
                    Me.ctrlLightSettingLTMSingle.Visible = False
                    ctrlLightSettingTCC1PS.DataLoad(iCameraNo, False)
                Case "FHV-LTM-R", "FHV-LTM-W", "FHV-LTM-IR"
                    Me.ctrlLightSettingMDMC.Visible = False
                    Me.ctrlLightSettingTCC1PS.Visible = False
                    Me.ctrlLightSettingFH.Visible = False
                    Me.ctrlLightSettingLTMFull.Visible = False
                    Me.ctrlLightSettingLTMSingle.Visible = True
                    ctrlLightSettingLTMSingle.DataLoad(iCameraNo, False)
                Case "FHV-LTM-MC"
                    Me.ctrlLightSettingMDMC.Visible = False
                    Me.ctrlLightSettingTCC1PS.Visible = False
                    Me.ctrlLightSettingFH.Visible = False
                    Me.ctrlLightSettingLTMFull.Visible = True
                    Me.ctrlLightSettingLTMSingle.Visible = False
                    ctrlLightSettingLTMFull.DataLoad(iCameraNo, False)
                    ' Only the full multi-colour LTM control gets its colour buttons refreshed
                    ' after loading.
                    ctrlLightSettingLTMFull.setColorbuttonEnable()
                Case Else
                    If lightMode = 1 Then
                        Me.ctrlLightSettingMDMC.Visible = False
                        Me.ctrlLightSettingTCC1PS.Visible = False
                        Me.ctrlLightSettingFH.Visible = False
                        Me.ctrlLightSettingLTMFull.Visible = False
                        Me.ctrlLightSettingLTMSingle.Visible = True
                        Me.ctrlLightSettingLTMSingle.DataLoad(iCameraNo, False)
                    Else
                        Me.ctrlLightSettingMDMC.Visible = False
                        Me.ctrlLightSettingTCC1PS.Visible = False
                        Me.ctrlLightSettingFH.Visible = True
                        Me.ctrlLightSettingLTMFull.Visible = False
                        Me.ctrlLightSettingLTMSingle.Visible = False
                        Me.ctrlLightSettingFH.DataLoad(iCameraNo, False)
                    End If
            End Select

            ' ラインブライト
            Me.lbcLineBright.DataLoad(iCameraNo)
            ' Lens kind is read into the shared iLenzkind from the "checkLenz" key for this
            ' camera.
            iLenzkind = get_UnitDataN("checkLenz" & iCameraNo)

            ' ホワイトバランス
            slr = get_UnitDataS("whiteBalance" & iCameraNo)
            ' The sliders are updated only when the stored value splits into exactly three comma
            ' fields, read as red, green, blue; for "1.2,1.0,0.9" red gets 1.2. Any other count
            ' leaves the sliders unchanged, and Double.Parse uses the culture held in ci.
            sldata = Split(slr, ",")

            If sldata.Length = 3 Then
                sldRed.Measurement = Double.Parse(sldata(0), ci)
                sldGleen.Measurement = Double.Parse(sldata(1), ci)
                sldBlue.Measurement = Double.Parse(sldata(2), ci)
            End If

            '-------------------------------------------------
            'レンズパラメータ
            ctrLensSetting.DataLoad(iCameraNo)
            GetChkTrasfarImage()
            ' Point-appointment mode is selected on every load, with the point list and delete
            ' button shown and the point, origin and magnification inputs hidden.
            rdoPoint.Checked = True
            grpPointSet.TitleText = GetText("PointAppointment")
            lblPintMemo.Visible = True
            btnDelete.Visible = True
            '現状、対応している機種がないため表示しない
            Me.lstPointSet.Visible = True
            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False
            Me.cmbPoint.Visible = False
            Me.cmbOriginPoint.Visible = False
            Me.numBai.Visible = False

            ' All calibration controls share one key per camera, for example "calibParameter0", so
            ' each edits the same unit data entry.
            UpdateCalibPara()
            btnRegion.DataIdent = "calibParameter" & iCameraNo
            btnSampling.DataIdent = "calibParameter" & iCameraNo
            btnModel.DataIdent = "calibParameter" & iCameraNo
            cmbOriginPoint.DataIdent = "calibParameter" & iCameraNo
            cmbPoint.DataIdent = "calibParameter" & iCameraNo
            btnEdit.DataIdent = "calibParameter" & iCameraNo
            btnMakeCalib.DataIdent = "calibParameter" & iCameraNo
            btnDelete.DataIdent = "calibParameter" & iCameraNo
            numBai.DataIdent = "calibParameter" & iCameraNo
            rdoVal.DataIdent = "calibParameter" & iCameraNo
            rdoPoint.DataIdent = "calibParameter" & iCameraNo
            rdoSampling.DataIdent = "calibParameter" & iCameraNo
        Catch ex As Exception
        End Try

    End Sub

    '全項目についてデータの読み込み処理を行います。
    Public Overrides Function UpdateTargetData() As Integer
        ' Reloads the same data as DataLoad, except that it also sets cmbBoxLightMode from
        ' "lightMode". It switches light panels only when actMode < 0, and it does not change
        ' visibility or layout of the model groups. It has no Try, so a parse or index error
        ' reaches the caller.
        Dim slr As String           ' ホワイトバランス
        Dim sldata As String()      ' ホワイトバランスデータ
        Dim afigureKind As String
        Dim sInternalLightTypeName As String
        Dim sLensModelInfo As String
        Dim name() As String
        Dim arrayCamModel() As String

        ctrlCameraSettingDigital.DataLoad(iCameraNo, False)

        'ライト方向
        Me.cmbBoxLightMode.SelectedIndex = get_UnitDataN("lightMode" & iCameraNo.ToString)
        ctrLensSetting.DataLoad(iCameraNo)

        ' ホワイトバランス
        slr = get_UnitDataS("whiteBalance" & iCameraNo)
        sldata = Split(slr, ",")

        If sldata.Length = 3 Then
            sldRed.Measurement = Double.Parse(sldata(0), ci)
            sldGleen.Measurement = Double.Parse(sldata(1), ci)
            sldBlue.Measurement = Double.Parse(sldata(2), ci)
        End If

        '機種設定　領域の反映
        If actMode < 0 Then
            Dim CamModel As String = get_UnitDataS("cameraModel" + iCameraNo.ToString)
            arrayCamModel = Split(CamModel, ",")
            cmbCameraModel.Text = arrayCamModel(0)
            cmbCameraModel.Refresh()
            sInternalLightTypeName = get_UnitDataS("internalLightModelInfo" + iCameraNo.ToString)
            arrayCamModel = Nothing
            arrayCamModel = Split(sInternalLightTypeName, ",")
            cmbInternalLightModel.Text = arrayCamModel(0)
            cmbInternalLightModel.Refresh()

            lightMode = get_UnitDataN("lightMode" + iCameraNo.ToString)
            If lightMode = 0 Then
                lightTypeName(iCameraNo) = GetOutsideLightTypeName(iCameraNo)
            Else
                lightTypeName(iCameraNo) = GetInternalLightTypeName(iCameraNo)
            End If
            'ライトによる画面読み込み処理
            Select Case lightTypeName(iCameraNo)
                Case "FL-MD90MC", "FL-MD180MC"
                    Me.ctrlLightSettingMDMC.Visible = True
                    Me.ctrlLightSettingTCC1PS.Visible = False
                    Me.ctrlLightSettingFH.Visible = False
                    Me.ctrlLightSettingLTMFull.Visible = False
                    Me.ctrlLightSettingLTMSingle.Visible = False
                    ctrlLightSettingMDMC.DataLoad(iCameraNo, False)
                Case "FL-TCC1PS"
                    Me.ctrlLightSettingMDMC.Visible = False
                    Me.ctrlLightSettingTCC1PS.Visible = True
                    Me.ctrlLightSettingFH.Visible = False
                    Me.ctrlLightSettingLTMFull.Visible = False
                    Me.ctrlLightSettingLTMSingle.Visible = False
                    ctrlLightSettingTCC1PS.DataLoad(iCameraNo, False)
                Case "FHV-LTM-R", "FHV-LTM-W", "FHV-LTM-IR"
                    Me.ctrlLightSettingMDMC.Visible = False
                    Me.ctrlLightSettingTCC1PS.Visible = False
                    Me.ctrlLightSettingFH.Visible = False
                    Me.ctrlLightSettingLTMFull.Visible = False
                    Me.ctrlLightSettingLTMSingle.Visible = True
                    ctrlLightSettingLTMSingle.DataLoad(iCameraNo, False)
                Case "FHV-LTM-MC"
                    Me.ctrlLightSettingMDMC.Visible = False
                    Me.ctrlLightSettingTCC1PS.Visible = False
                    Me.ctrlLightSettingFH.Visible = False
                    Me.ctrlLightSettingLTMFull.Visible = True
                    Me.ctrlLightSettingLTMSingle.Visible = False
                    ctrlLightSettingLTMFull.DataLoad(iCameraNo, False)
                    ctrlLightSettingLTMFull.setColorbuttonEnable()
                Case Else
                    If lightMode = 1 Then
                        Me.ctrlLightSettingMDMC.Visible = False
                        Me.ctrlLightSettingTCC1PS.Visible = False
                        Me.ctrlLightSettingFH.Visible = False
                        Me.ctrlLightSettingLTMFull.Visible = False
                        Me.ctrlLightSettingLTMSingle.Visible = True
                        Me.ctrlLightSettingLTMSingle.DataLoad(iCameraNo, False)
                    Else
                        Me.ctrlLightSettingMDMC.Visible = False
                        Me.ctrlLightSettingTCC1PS.Visible = False
                        Me.ctrlLightSettingFH.Visible = True
                        Me.ctrlLightSettingLTMFull.Visible = False
                        Me.ctrlLightSettingLTMSingle.Visible = False
                        Me.ctrlLightSettingFH.DataLoad(iCameraNo, False)
                    End If
            End Select

            ' The lens model combo is filled last here, after the light panel, whereas DataLoad
            ' fills it before laying out the groups.
            sLensModelInfo = get_UnitDataS("lensModelInfo" + iCameraNo.ToString)
            arrayCamModel = Nothing
            arrayCamModel = Split(sLensModelInfo, ",")
            cmbLensModel.Text = arrayCamModel(0)
            cmbLensModel.Refresh()
        End If

        UpdateCalibPara()
    End Function

    ''' <summary>
    ''' Picks the tab to select on tcNormal. It clears the Tag of tabs 0 to 4 and then marks tab 2
    ''' "NODISP" when white-balance colour data is absent, moving a pending selection of tab 2 to
    ''' tab 0.
    ''' </summary>
    Private Sub ChangeTabDispay()
        Dim iCamNo As Integer
        Dim iColor As Integer

        ' The starting tab index comes from bSelectIndex for the camera in the "cameraNo" key, but
        ' the white-balance check reads the key for iCameraNo.
        iCamNo = CInt(get_UnitDataN("cameraNo"))
        Dim iSet As Integer = bSelectIndex(iCamNo)

        tcNormal.TabPages.Item(0).Tag = ""
        tcNormal.TabPages.Item(1).Tag = ""
        tcNormal.TabPages.Item(2).Tag = ""
        tcNormal.TabPages.Item(3).Tag = ""
        tcNormal.TabPages.Item(4).Tag = ""

        Dim iCount As Integer = iSet
        Dim bChkColor As Boolean = False
        Dim sWhitBalance As String = get_UnitDataS("_whiteBalance" & iCameraNo)
        If sWhitBalance <> "" Then
            ' Takes the part before the first "/" and splits it on commas. It needs at least four
            ' fields, since field 3 is tested; a value such as "1,1,1,0.000/..." leaves bChkColor
            ' False.
            Dim saryword As String() = sWhitBalance.Split("/".ToCharArray())
            Dim colordata As String = saryword(0)
            Dim arycolordata As String() = colordata.Split(",".ToCharArray())

            If arycolordata(3) <> "0.000" Then
                bChkColor = True
            End If
        End If

        If bChkColor = False Then
            tcNormal.TabPages.Item(2).Tag = "NODISP"
            ' Example: iSet = 2 with no colour data selects tab 0 instead of the hidden tab 2;
            ' iSet = 3 stays 3.
            If iCount = 2 Then
                iCount = 0
            End If
        End If

        tcNormal.SelectedIndex = iCount

        ' The toolbar is reattached to tcNormal after the selection has been set.
        Me.tsbNormal2.TabControl = tcNormal
    End Sub

    ''' <summary>
    ''' カメラ選択処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DispCameraSelect()
        set_UnitDataN("cameraNo", iSelectCanmeraNo)
    End Sub

    ''' <summary>
    ''' 画像転送先を確認するボタンの画面読込み処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetChkTrasfarImage()
        ' Copies the "cameraMask" unit value into the shared iCameraMask.
        iCameraMask = get_UnitDataN("cameraMask")
    End Sub

    ' カメラモデル選択処理
    Private Sub ctlCameraModelSelect_CameraModelChanged(ByVal sender As CameraImageFHV_Support.CameraModelSelectBox, ByVal beforeCameraModel As CameraImageFHV_Support.CameraModel, ByVal afterCameraModel As CameraImageFHV_Support.CameraModel) Handles ctlCameraModelSelect0.CameraModelChanged
        Dim s As String = ""
        ' A Nothing model stores an empty string, so the "cameraModel{n}" key is always written,
        ' with n taken from the sender's CameraNo.
        If afterCameraModel IsNot Nothing Then s = afterCameraModel.Model
        SetUnitData(String.Format("cameraModel{0}", sender.CameraNo), s)
    End Sub

#Region "カメラ表示切替関数"
    Private Sub SelectedCameraChanged(ByVal afterCameraNo As Integer)
        ' Only camera number 0 passes; any other value returns without touching the view or
        ' prevCameraNo.
        Select Case afterCameraNo
            Case 0 To 0
            Case Else
                Exit Sub
        End Select

        ' On the first visit to a camera the image is zoom-fitted and flagged; later visits
        ' restore the magnification and origin that SaveCurrentZoomParam stored.
        If bSetMagnification(afterCameraNo) = False Then
            imgMain.SetZoomFit()
            bSetMagnification(afterCameraNo) = True
        Else
            imgMain.magnification = magnification(afterCameraNo)
            imgMain.origin = pointOrigin(afterCameraNo)
        End If

        prevCameraNo = afterCameraNo
    End Sub

    ''' <summary>
    ''' Stores the current zoom and origin under prevCameraNo. It must run before
    ''' SelectedCameraChanged overwrites prevCameraNo, or the outgoing camera's view is lost.
    ''' </summary>
    Private Sub SaveCurrentZoomParam()
        Select Case prevCameraNo
            Case 0 To 0
            Case Else
                Exit Sub
        End Select

        magnification(prevCameraNo) = imgMain.magnification
        pointOrigin(prevCameraNo) = imgMain.origin
        bSetMagnification(prevCameraNo) = True
    End Sub
#End Region

    ''' <summary>
    ''' Not wired by Handles; called from figSetArea_ModeChanged. It undoes the panel swap made by
    ''' btnAreaSet_Click for tabs 1, 2 and 4, restores the calibration groups for tab 3, and then
    ''' re-enables the toolbar and grpLenSet3. When bInit is False it returns early and leaves both
    ''' disabled.
    ''' </summary>
    Private Sub figSetArea_EditFinished(ByVal sender As Object, ByVal e As System.EventArgs)
        '編集の終了を通知する
        If bInit = False Then
            Exit Sub
        End If
        Select Case tcNormal.SelectedIndex
            Case 1
                grppnlFigureSetC.Visible = False
                grppnlImageSetC.Visible = True
            Case 2
                grppnlFigureSetI.Visible = False
                grppnlImageSetI.Visible = True
            Case 4
                grppnlFigureSetF.Visible = False
                grppnlImageSetF.Visible = True
            Case 3
                GroupPanel6.Visible = True
                grpCalib.Visible = True
                grpPointSet.Visible = True
                ' In sampling mode the point list takes focus and CheckSamplingFase runs.
                ' "operateSamplingNo" is reset to 0 whenever tab 3 is current.
                If rdoSampling.Checked = True Then
                    lstPointSet.Focus()
                    CheckSamplingFase()
                End If
                set_UnitDataN("operateSamplingNo", 0)
        End Select

        tsbNormal2.Enabled = True
        grpLenSet3.Enabled = True
    End Sub

    Private Sub figSetArea_FigureCanceled(ByVal sender As Object, ByVal e As System.EventArgs) Handles figSetArea.FigureCanceled
    End Sub

    Private Sub figSetArea_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figSetArea.FigureChanged
        ' Only figure number 10 is checked against its registered copy. Other figure numbers,
        ' including the 0 set by btnAreaSet_Click, are accepted as edited.
        If figSetArea.DataIdentNum_Figure = 10 Then
            CheckFigureRegister(10, figSetArea, GetText("FailedRegisterModel"))
        End If
    End Sub

    Private Sub figSetArea_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figSetArea.ModeChanged
        ' In NotUsed mode the image stops through display and becomes the figure editor's window,
        ' and the toolbar is disabled. Any other mode finishes the edit, writes the current
        ' "cameraNo" value back to itself, resumes through display and detaches the window.
        If e.Mode = FigEditMode.NotUsed Then
            imgMain.throughDisp = False
            figSetArea.ImageWindow = imgMain
            imgMain.Refresh()
            tsbNormal2.Enabled = False
        Else
            figSetArea_EditFinished(sender, e)
            set_UnitDataN("cameraNo", get_UnitDataN("cameraNo"))
            imgMain.throughDisp = True
            figSetArea.ImageWindow = Nothing
            tsbNormal2.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Reverts the figure in figsetTarget to the one registered under figureNo when they differ,
    ''' and shows message. The low 16 bits of element 0 act as a length. Example: a value of 10
    ''' gives Math.Ceiling(10 / 4) = 3, so elements 0 to 2 are compared, and any mismatch, or a
    ''' different length, restores the registered kind and data.
    ''' </summary>
    Private Sub CheckFigureRegister(ByVal figureNo As Integer, ByRef figsetTarget As FigureSetControl, ByVal message As String)
        Dim registerdFigure(0) As Integer
        Dim fig(0) As Integer
        Dim figKind As Integer
        figsetTarget.GetFigureData(fig)
        ReDim registerdFigure(0)
        GetUnitFigure(figureNo, figKind, registerdFigure)

        Dim isEqual As Boolean = True

        Dim fignum_target As Integer = fig(0) And &HFFFF
        Dim fignum_register As Integer = registerdFigure(0) And &HFFFF

        If fignum_target = fignum_register Then
            Dim iChkCount As Integer = Math.Ceiling(fignum_register / 4)
            For i As Integer = 0 To iChkCount - 1
                If fig(i) <> registerdFigure(i) Then
                    isEqual = False
                    Exit For
                End If
            Next

        Else
            isEqual = False
        End If

        If isEqual = False Then
            figsetTarget.FigureKind = figKind
            figsetTarget.SetFigureData(registerdFigure)
            MessageDialog.Show(message, _
                               GetText("MsgboxTitle"), _
                               MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Moves the single figSetArea control into the figure panel of the current tab (1, 2 or 4),
    ''' hides that tab's image panel and disables the toolbar and grpLenSet3.
    ''' figSetArea_EditFinished reverses these changes.
    ''' </summary>
    Private Sub btnAreaSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAreaSet.Click
        If bInit = False Then
            Exit Sub
        End If

        Select Case tcNormal.SelectedIndex
            Case 1
                grppnlFigureSetC.Controls.Add(figSetArea)
                grppnlFigureSetC.Visible = True
                grppnlImageSetC.Visible = False
                tsbNormal2.Enabled = False
                grpLenSet3.Enabled = False

            Case 2
                grppnlFigureSetI.Controls.Add(figSetArea)
                grppnlFigureSetI.Visible = True
                grppnlImageSetI.Visible = False
                tsbNormal2.Enabled = False
                grpLenSet3.Enabled = False

            Case 4
                grppnlFigureSetF.Controls.Add(figSetArea)
                grppnlFigureSetF.Visible = True
                grppnlImageSetF.Visible = False
                tsbNormal2.Enabled = False
                grpLenSet3.Enabled = False
        End Select

        ' Runs for every tab index, including tabs with no panel swap. SwitchEditMode then raises
        ' ModeChanged, which drives the rest of the edit cycle.
        Me.figSetArea.DataIdentNum_Figure = 0
        figSetArea.SwitchEditMode()
    End Sub

End Class
