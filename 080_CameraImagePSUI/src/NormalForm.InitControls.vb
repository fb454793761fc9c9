' Localizes and configures every control of this form's camera and lighting settings, and
' GetCameraModel reads the camera model text. InitControl sets captions through GetText and fills
' combo boxes from fixed lists, counters and comma-separated unit data keyed per camera. It sets
' numeric and slider ranges, hides some controls and shows the connected camera, light and lens
' details. Along the way it hands off to InitControlLineBright, btnShape1Return_Click,
' setWhiteBalanceLimit and the InitControl methods of the two child controls, passing the form
' itself. All of this runs inside one Try, so an exception at any step silently skips every later
' step.
Imports FZ_CustomControl
Imports ProcItemForm
Imports CameraImageSupport
Imports CameraImageFHV_Support
Imports FZ_FormBase
Imports FHV_LensSettingControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Sets up every control in a single pass and returns nothing; the empty Catch means the caller
    ''' cannot tell whether initialization finished.
    ''' </summary>
    Private Sub InitControl()
        Try
            ' Shared loop counter reused by the camera, STGOUT, model-list and unit-scan loops
            ' below; each loop resets it.
            Dim ucnt As Integer = 0

            '--------------►初期化コントロール
            '計測時間単位コントロール 初期設定
            inputTimeUnitText = [GetText]("CaptureMS")

            '---タブ コントロール
            TabPage1.Text = [GetText]("TabCamera")
            TabPage2.Text = [GetText]("TabFilter")
            TabPage3.Text = [GetText]("TabOutput")
            TabPage4.Text = [GetText]("TabWhitebalance")
            TabPage5.Text = [GetText]("TabCalibration")
            TabPage7.Text = [GetText]("GrpLensSetting")
            TabPage6.Text = [GetText]("TabCameraSelect")

            '---OK,Cancel,Help ボタン テキスト 
            Me.btnOK.Text = [GetText]("OK")
            Me.btnCancel.Text = [GetText]("Cancel")
            Me.btnHelp.Text = [GetText]("Help")

            'Tip説明文
            ToolTip1.SetToolTip(btn1Shot, [GetText]("OneShot"))
            ToolTip1.SetToolTip(btnViewChange, [GetText]("ThroughFreezeSwitch"))

            '---カメラ ビュー パラメータ設定 グループコントロール

            'グループ コントロール パネル タイトル テキスト
            grpSelectCamera.TitleText = [GetText]("SelectSet")
            lblCameraNo.Text = [GetText]("CameraNo")

            'カメラ切り替え コンボボックス
            With cmbCameraNo
                ' Each entry pairs a numeric No (used as SelectedValue) with a display Name built
                ' from the "Camera" text plus the number.
                Dim lstCameraNo As New List(Of clsCameraNo)

                ' Values run 0 to UseCameraNoMax - 1, equal to the list position; with
                ' UseCameraNoMax = 2 the list holds Camera0 (0) and Camera1 (1).
                For ucnt = 0 To UseCameraNoMax - 1
                    lstCameraNo.Add(New clsCameraNo(ucnt, [GetText]("Camera") + ucnt.ToString))
                Next

                ' A positive overCameraNo adds one extra entry after the regular range, for
                ' example overCameraNo = 5 adds "Camera5" with value 5; zero or negative adds
                ' nothing.
                If overCameraNo > 0 Then
                    lstCameraNo.Add(New clsCameraNo(overCameraNo, [GetText]("Camera") + overCameraNo.ToString))
                End If


                ' DataSource is bound before ValueMember and DisplayMember are set, and
                ' SelectedValue is assigned last so it is matched against the No values.
                .DataSource = lstCameraNo
                .ValueMember = "No"
                .DisplayMember = "Name"

                '初期カメラを設定
                .SelectedValue = iCameraNo
            End With

            '入力パターン 設定コントロール
            grpSetInputPattern.TitleText = [GetText]("SetInputPattern")
            lblInputPattern.Text = [GetText]("InputPattern")
            rboInputPattern4.Text = [GetText]("InputPattern4")
            rboInputPattern8.Text = [GetText]("InputPattern8")

            grpCameraSetting.TitleText = [GetText]("CameraSetting")
            lblExposureTimeTitle.Text = [GetText]("ExposureTimeTitle")
            lblCameraGainTitle.Text = [GetText]("CameraGainTitle")
            ' The reset-mode caption and both of its radio buttons are hidden rather than given
            ' text.
            lblResetModeTitle.Visible = False
            rdoResetModeRollingShutter.Visible = False
            rdoResetModeGlobalReset.Visible = False
            '部分設定
            grpPartial.TitleText = [GetText]("PartialSet")
            lblPartialEnd.Text = [GetText]("Up")
            lblPartialStart.Text = [GetText]("Down")
            grpStrobeSetting.TitleText = [GetText]("ElectronicflashSet")
            lblStepDelay.Text = [GetText]("STGOUTdelay")
            lblPulseWidth.Text = [GetText]("STGOUTwidth")
            lblPulsePolarity.Text = [GetText]("STGOUTpolarity")
            rdoPulsePlus.Text = [GetText]("Positive")
            rdoPulseMinus.Text = [GetText]("Negative")

            'STGOUTカメラNo
            Me.lblSTGOUTCameraNo.Text = [GetText]("STGOUTCameraNo")
            Me.lblSTGOUTCameraNoWarning.Text = [GetText]("STGOUTCameraNoWarning")
            ' The stored selection is read before the list is built so it can be applied as
            ' SelectedValue once binding is done.
            stgoutCameraNo = UnitDataN("stgoutSelect")
            With cmbSTGOUTCameraNo
                Dim lstCameraNo As New List(Of clsCameraNo)
                ' Value 0 is the default entry; real cameras use 100 + index, so camera 3 is
                ' stored as 103, and the unit data must use the same encoding to be selected.
                lstCameraNo.Add(New clsCameraNo(0, [GetText]("STGOUTCameraNoDefault")))
                For ucnt = 0 To 7
                    lstCameraNo.Add(New clsCameraNo(100 + ucnt, [GetText]("Camera") + ucnt.ToString))
                Next
                ' DropDownList restricts the user to the listed values.
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DataSource = lstCameraNo
                .ValueMember = "No"
                .DisplayMember = "Name"
                .SelectedValue = stgoutCameraNo
            End With
            ' The pulse-width range depends on swlVer: outside 0..255 (for example -1 or 300) it
            ' is 0..43689, inside (for example 10) it is 1..63.
            Dim swlVer As Integer = GetSystemInfo(SystemInfoKind.swlVer)
            If swlVer < 0 OrElse swlVer >= 256 Then
                numPulseWidth.MinValue = 0 'パルス幅の下限値 0
                numPulseWidth.MaxValue = 43689 'パルス幅の上限値 43689
            Else
                numPulseWidth.MinValue = 1 'パルス幅の下限値 1
                numPulseWidth.MaxValue = 63 'パルス幅の上限値 63
            End If

            '----
            '---点灯 設定 コントロール
            '----
            grpSetLighting.TitleText = [GetText]("SetLighting")
            lblLightWidth.Text = [GetText]("LightWidth")
            rdoLightWidthNormal.Text = [GetText]("LightWidthNormal")
            rdoLightWidthTight.Text = [GetText]("LightWidthTight")
            sldLightGain.Title = [GetText]("LightGain")
            lblChannelOffset.Text = [GetText]("ChannelOffset")
            ' The three warning texts are joined with CRLF so the label shows them as three lines.
            lblTypeWarnMsg.Text = [GetText]("TypeWarnMsgFHV") + vbCrLf + [GetText]("TypeWarnMsgFHV2") + vbCrLf + [GetText]("TypeWarnMsgFHV3")

            InitControlLineBright()

            lblInputTime.Text = [GetText]("InputTime")

            '---ビュー 選択 コントロール
            grpSelectView.TitleText = [GetText]("SelectView")
            rdoViewInputList.Text = [GetText]("ViewInputList")
            rdoViewOutputList.Text = [GetText]("ViewOutputList")
            rdoIndividualView.Text = [GetText]("IndividualView")

            lblViewImage.Text = [GetText]("ViewImage")
            cmbViewImage.Items.Clear()
            cmbViewImage.Items.Add([GetText]("imageShape1"))
            cmbViewImage.Items.Add([GetText]("imageShape2"))
            cmbViewImage.Items.Add([GetText]("imageShape3"))
            cmbViewImage.Items.Add([GetText]("imageTexture"))
            cmbViewImage.Items.Add([GetText]("imageFullLight"))
            ' "D1" gives a single digit, so keys run imageInput1 to imageInput8; the combo then
            ' holds 13 items, indexes 0-4 for the processed images and 5-12 for the inputs.
            For i As Integer = 1 To 8
                cmbViewImage.Items.Add([GetText]("imageInput" + i.ToString("D1")))
            Next
            cmbViewImage.DropDownStyle = ComboBoxStyle.DropDownList
            ' Index 0 is preselected, but the combo starts disabled.
            cmbViewImage.SelectedIndex = 0
            cmbViewImage.Enabled = False

            '---設定 選択 コントロール
            rdoViewInputList.Checked = True

            '---設定タブ    
            TabPage8.Text = [GetText]("TabSetLight")
            tabSetTexture.Text = [GetText]("SetTexture")
            tabSetFullLight.Text = [GetText]("SetFullLight")
            tabSetShape1.Text = [GetText]("SetShape1")
            tabSetShape2.Text = [GetText]("SetShape2")
            tabSetShape3.Text = [GetText]("SetShape3")

            '---Shape1
            grpShape1Param.TitleText = [GetText]("Shape1Param")
            ckbEnableShape1.Text = [GetText]("EnableShape1")
            lblShapeSize1.Text = [GetText]("ShapeSize1")
            lblShapeContrast1.Text = [GetText]("ShapeContrast1")
            lblShapeNoise1.Text = [GetText]("ShapeNoise1")
            btnShape1Detail.Text = [GetText]("Shape1Detail")
            lblClipping1.Text = [GetText]("Clipping1")
            lblShapeSizeMargin1.Text = [GetText]("ShapeSizeMargin1")
            lblShapeRateXY1.Text = [GetText]("ShapeRateXY1")
            lblShapeRateX1.Text = [GetText]("ShapeRateX")
            lblShapeRateY1.Text = [GetText]("ShapeRateY")
            btnShape1Return.Text = [GetText]("Shape1Return")

            '---Shape2
            grpShape2Param.TitleText = [GetText]("Shape1Param")
            ckbEnableShape2.Text = [GetText]("EnableShape1")
            lblShapeSize2.Text = [GetText]("ShapeSize1")
            lblShapeContrast2.Text = [GetText]("ShapeContrast1")
            lblShapeNoise2.Text = [GetText]("ShapeNoise1")
            btnShape2Detail.Text = [GetText]("Shape1Detail")
            lblClipping2.Text = [GetText]("Clipping1")
            lblShapeSizeMargin2.Text = [GetText]("ShapeSizeMargin1")
            lblShapeRateXY2.Text = [GetText]("ShapeRateXY1")
            lblShapeRateX2.Text = [GetText]("ShapeRateX")
            lblShapeRateY2.Text = [GetText]("ShapeRateY")
            btnShape2Return.Text = [GetText]("Shape1Return")

            '---Shape3
            grpShape3Param.TitleText = [GetText]("Shape1Param")
            ckbEnableShape3.Text = [GetText]("EnableShape1")
            lblShapeSize3.Text = [GetText]("ShapeSize1")
            lblShapeContrast3.Text = [GetText]("ShapeContrast1")
            lblShapeNoise3.Text = [GetText]("ShapeNoise1")
            btnShape3Detail.Text = [GetText]("Shape1Detail")
            lblClipping3.Text = [GetText]("Clipping1")
            lblShapeSizeMargin3.Text = [GetText]("ShapeSizeMargin1")
            lblShapeRateXY3.Text = [GetText]("ShapeRateXY1")
            lblShapeRateX3.Text = [GetText]("ShapeRateX")
            lblShapeRateY3.Text = [GetText]("ShapeRateY")
            btnShape3Return.Text = [GetText]("Shape1Return")

            '---Texture
            grpTextureParam.TitleText = [GetText]("TextureParam")
            ckbEnableTexture.Text = [GetText]("EnableTexture")
            lblTextureContrast.Text = [GetText]("TextureContrast")
            lblTextureHalationCutLev.Text = [GetText]("TextureHalationCutLev")

            '---FullLight
            grpFullLightParam.TitleText = [GetText]("FullLightParam")
            ckbEnableFullLight.Text = [GetText]("EnableFullLight")

            '---ビュー設定
            grpViewSetting.TitleText = [GetText]("ViewSetting")
            ckbViewGrad.Text = [GetText]("ViewGrad")
            rdoViewGradX.Text = [GetText]("SetGradX")
            rdoViewGradY.Text = [GetText]("SetGradY")
            ' The gradient view starts unchecked with X preselected and both direction buttons
            ' disabled.
            ckbViewGrad.Checked = False
            rdoViewGradX.Checked = True
            rdoViewGradX.Enabled = False
            rdoViewGradY.Enabled = False

            '---設定タブクリック時の処理を行う
            Call btnShape1Return_Click(Nothing, EventArgs.Empty)

            ' These on/off texts are kept in fields for use outside this method rather than
            ' assigned to a control here.
            strOutImageOnText = [GetText]("OutImageOn")
            strOutImageOffText = [GetText]("OutImageOff")   'スルー画像を外部出力しない

            '---イメージセットアップ
            grpSetOutImage.TitleText = [GetText]("SetOutImage")
            lblOutImage.Text = [GetText]("OutImage")
            cmbOutImage.Items.Clear()
            cmbOutImage.Items.Add([GetText]("imageShape1"))
            cmbOutImage.Items.Add([GetText]("imageShape2"))
            cmbOutImage.Items.Add([GetText]("imageShape3"))
            cmbOutImage.Items.Add([GetText]("imageTexture"))
            ' Four output images are listed, but no SelectedIndex is set here.
            cmbOutImage.DropDownStyle = ComboBoxStyle.DropDownList

            '---出力項目リストアップ
            grpEnableList.TitleText = [GetText]("EnableList")
            lblOutImageTitleShape1.Text = String.Format("{0} :", [GetText]("SetShape1"))
            lblOutImageTitleShape2.Text = String.Format("{0} :", [GetText]("SetShape2"))
            lblOutImageTitleShape3.Text = String.Format("{0} :", [GetText]("SetShape3"))
            lblOutImageTitleTexture.Text = String.Format("{0} :", [GetText]("SetTexture"))

            '---ホワイトバランスタブ テキスト
            GroupPanel6.TitleText = [GetText]("calibappointMethod")
            rdoPoint.Text = [GetText]("PointAppointment")
            rdoVal.Text = [GetText]("ValueAppointment")

            '----カメラビュー パラメータ設定
            grpCameraModelSet.TitleText = [GetText]("CameraModelSet")

            lblCameraModelSelectWarnMsg.Text = [GetText]("CameraModelSelectWarnMsg1") + vbCrLf + [GetText]("CameraModelSelectWarnMsg2") + vbCrLf + [GetText]("CameraModelSelectWarnMsg3")

            '位置
            grpCameraModelSet.Location = New Point(3, 451)
            grpCameraModelSet.Visible = False

            'デュアルヘッド
            grpCameraModelSetFHV.TitleText = [GetText]("CameraModelSet")
            LabelEx3.Text = [GetText]("Camera") + ":"
            LabelEx2.Text = [GetText]("GainWarnMsg1") + vbCrLf + [GetText]("GainWarnMsg2") + vbCrLf + [GetText]("GainWarnMsg3")

            grpLightModelSet.TitleText = [GetText]("LightModel")
            LabelEx4.Text = [GetText]("Model") + ":"

            FocusTitel.Text = [GetText]("Model") + ":"
            grpFocusModelSet.TitleText = [GetText]("LensModel")

            '位置
            grpCameraModelSetFHV.Location = New Point(3, 8)
            grpLightModelSet.Location = New Point(3, 118)
            grpFocusModelSet.Location = New Point(3, 218)

            grpLightSelect.TitleText = [GetText]("SelectLight")
            ' The light-select title is assigned twice with the same text.
            grpLightSelect.TitleText = [GetText]("SelectLight")
            grpLenSet3.TitleText = [GetText]("CommonParameter")

            lblDensityComment1.Text = [GetText]("DensityComment1")

            'CameraModel、FocusModelのコンボボックス
            If actMode < 0 Then
                Dim strCameraModelList() As String
                Dim strInternalLightModelList() As String
                Dim strLensModelList() As String

                ' The key includes the camera number, so iCameraNo = 1 reads "cameraModelList1";
                ' Split on an empty value yields one empty string, so the combo gets a single
                ' blank item.
                strCameraModelList = Split(UnitDataS("cameraModelList" + iCameraNo.ToString), ",")
                With cmbCameraModel
                    .Items.Clear()
                    ' BeginUpdate and EndUpdate suppress redrawing while items are added one by
                    ' one.
                    .BeginUpdate()
                    For ucnt = 0 To strCameraModelList.Length - 1
                        .Items.Add(strCameraModelList(ucnt))
                    Next
                    .EndUpdate()
                End With

                strInternalLightModelList = Nothing
                ' Uses the same per-camera key scheme, for example "internalLightModelList1" for
                ' camera 1.
                strInternalLightModelList = Split(UnitDataS("internalLightModelList" + iCameraNo.ToString), ",")
                With cmbInternalLightModel
                    .Items.Clear()
                    .BeginUpdate()
                    For ucnt = 0 To strInternalLightModelList.Length - 1
                        .Items.Add(strInternalLightModelList(ucnt))
                    Next
                    .EndUpdate()
                End With

                '２．フォーカスモデル選択
                strLensModelList = Nothing
                ' Lens models come from "lensModelList" plus the camera number, split on commas
                ' like the other two lists.
                strLensModelList = Split(UnitDataS("lensModelList" + iCameraNo.ToString), ",")
                With cmbLensModel
                    .Items.Clear()
                    .BeginUpdate()
                    For ucnt = 0 To strLensModelList.Length - 1
                        .Items.Add(strLensModelList(ucnt))
                    Next
                    .EndUpdate()
                End With
            End If

            '　位置合わせ
            '●較正位置指定一覧の設定
            With lstPointSet
                ' Details view with three centered columns 37, 125 and 125 pixels wide;
                ' FullRowSelect highlights whole rows.
                .View = View.Details
                .Columns.Add([GetText]("No"), 37, HorizontalAlignment.Center)
                .Columns.Add([GetText]("Point"), 125, HorizontalAlignment.Center)
                .Columns.Add([GetText]("Actual"), 125, HorizontalAlignment.Center)
                .FullRowSelect = True
            End With

            btnDelete.Text = [GetText]("Delete")
            btnEdit.Text = [GetText]("Edit")
            btnMakeCalib.Text = [GetText]("MakeCalib")

            '--------------►計測タブ                    
            '較正パラメータの設定  
            grpCalib.TitleText = [GetText]("CalibParam")
            grpDispImage.TitleText = [GetText]("Disp")
            LabelEx1.Text = [GetText]("Sight")
            rdoSru.Text = [GetText]("Through")
            RadioButton1.Text = [GetText]("SaveImg")
            lblPoint.Text = [GetText]("Coordinate")
            lblOriginPoint.Text = [GetText]("Origin")
            lblBai.Text = [GetText]("Magnification")
            lblAutoSetting.Text = [GetText]("AutoSetPossible")
            '位置セット表示 非表示
            grpDispImage.Visible = False

            '--------------►ホワイトバランスタブ                                    
            ' コントロール 初期化
            '光源座標 選択 
            With cmbPoint
                .Items.Clear()
                .BeginUpdate()
                .Items.Add([GetText]("Righthand"))
                .Items.Add([GetText]("Lefthand"))
                .EndUpdate()
                ' Setting Text to one of the added item texts selects that item; the DropDownList
                ' style is applied later in this method.
                .Text = [GetText]("Lefthand")
            End With
            '原点 選択 
            With cmbOriginPoint
                .Items.Clear()
                .BeginUpdate()
                .Items.Add([GetText]("Upperleft"))
                .Items.Add([GetText]("Lowerleft"))
                .Items.Add([GetText]("Center"))
                .EndUpdate()
                .Text = [GetText]("Upperleft")
            End With
            '上乗せ量
            grpLenSet3.TitleText = [GetText]("CommonParameter")
            '最適化エリア設定
            btnAreaSet.Text = [GetText]("AriaSet")
            lblAdjustArea.Text = [GetText]("AdjustArea")
            'ホワイトバランス セットアップ
            GroupPanel9.TitleText = [GetText]("WhitebalanceSet")
            btnWhiteAutoSet.Text = [GetText]("AutoSet")
            ' Red, green and blue gain sliders all take three decimals in the range 0.001 to
            ' 7.999.
            With sldRed
                .DecimalDigits = 3
                .MinValue = 0.001  'ゲイン値の下限
                .MaxValue = 7.999 'ゲイン値の上限
            End With
            With sldGreen
                .DecimalDigits = 3
                .MinValue = 0.001  'ゲイン値の下限
                .MaxValue = 7.999 'ゲイン値の上限
            End With
            With sldBlue
                .DecimalDigits = 3
                .MinValue = 0.001  'ゲイン値の下限
                .MaxValue = 7.999 'ゲイン値の上限
            End With
            'ホワイトバランス 下限上限値設定
            setWhiteBalanceLimit()

            'レンズセットコントロールの初期設定を行う
            ctrLensSetting.InitControl(Me, UnitNo)

            '単位選択コンボボックス 設定
            With cmbUnitSelect
                .Items.Clear()
                .BeginUpdate()
                .Items.Add("μm")
                .Items.Add("mm")
                .Items.Add("cm")
                .Items.Add("m")
                .EndUpdate()
                ' Millimetres is selected by default, though the combo is then hidden.
                .Text = "mm"
            End With
            cmbUnitSelect.Visible = False

            ' 較正作成 ボタン 使用不可 
            btnMakeCalib.Enabled = False

            '　個別モード時非表示
            grppnlFigureSetI.Visible = False
            grppnlImageSetI.Visible = True

            grppnlFigureSetF.Visible = False
            grppnlImageSetF.Visible = True

            '自分自身以前でのこのユニットの登録があれば存在を認める
            existCameraImage = False

            Dim item As String = GetUnitItemIdent(UnitNo)
            For ucnt = 0 To UnitNo - 1
                If (GetUnitItemIdent(ucnt) = item) Then
                    existCameraImage = True
                    Exit For
                End If
            Next

            'カメラモードコントロール設定 
            With cmbBoxLightMode
                .Items.Clear()
                .BeginUpdate()
                .Items.Add([GetText]("OutLight"))
                .Items.Add([GetText]("InLight"))
                .EndUpdate()
            End With

            ' DropDownList styles are applied after the default Text values above have already
            ' selected their items.
            cmbCameraNo.DropDownStyle = ComboBoxStyle.DropDownList
            cmbPoint.DropDownStyle = ComboBoxStyle.DropDownList
            cmbOriginPoint.DropDownStyle = ComboBoxStyle.DropDownList
            cmbUnitSelect.DropDownStyle = ComboBoxStyle.DropDownList

            cmbBoxLightMode.DropDownStyle = ComboBoxStyle.DropDownList

            ctlCameraModelSelect0.InitControl(Me, Integer.MinValue)

            ' Reads "cameraModelList" without a camera number; an empty value hides the
            ' camera-model warning label.
            Dim str As String = ""
            GetUnitData("cameraModelList", str)
            If str = "" Then
                lblCameraModelSelectWarnMsg.Visible = False
            End If

            cmbCameraModel.DropDownStyle = ComboBoxStyle.DropDownList
            cmbInternalLightModel.DropDownStyle = ComboBoxStyle.DropDownList
            cmbLensModel.DropDownStyle = ComboBoxStyle.DropDownList

            '制御部コントロール設定 
            CameraType.Text = GetCameraModel(0)
            lblCameraSerial.Text = [GetText]("SerialNo") & GetCameraSerial(0)

            Dim ctlCameraModelSelectBox() As CameraModelSelectBox = {CameraModelSelectBox2}

            ' Light mode is stored per camera; 0 selects the first item (OutLight), and any other
            ' value selects InLight and disables the 8-pattern input option.
            lightMode = CInt(UnitDataN("lightMode" & iCameraNo.ToString))

            If lightMode = 0 Then
                'レーザー
                cmbBoxLightMode.SelectedIndex = 0
                cmbBoxLightMode.Refresh()
            Else
                '内部照明
                cmbBoxLightMode.SelectedIndex = 1
                cmbBoxLightMode.Refresh()
                rboInputPattern8.Enabled = False
            End If

            ' An empty internal light type name is treated as not connected, so the "not
            ' connected" text is shown and the serial label is hidden.
            Dim strEx As String = GetInternalLightTypeName(0)
            If strEx = "" Then
                LightTypeIn.Text = [GetText]("InLightNotConnect")
                LightSerialIn.Visible = False
            Else
                LightTypeIn.Text = strEx
                LightSerialIn.Text = [GetText]("SerialNo") & GetInternalLightSerialIn(0)
            End If

            ' The external light shows only its type name or a "not connected" text; no serial is
            ' displayed.
            strEx = GetOutsideLightTypeName(0)
            If strEx = "" Then
                LightTypeOut.Text = [GetText]("OutLightNotConnect")
            Else
                LightTypeOut.Text = strEx
            End If

            ' Lens info is a per-camera comma list; when it is empty the focus controls are left
            ' unchanged.
            strEx = UnitDataS("lensModelInfo" & iCameraNo.ToString)
            If strEx = "" Then

            Else
                ' Field 0 is the lens type and field 2 the serial, and field 1 is not used;
                ' "A,B,C" shows type "A" and serial "C", while ",x,y" shows the not-connected
                ' text.
                Dim lensSet() As String = strEx.Split(",".ToCharArray())
                If lensSet(0) = "" Then
                    FocusTitel.Visible = True
                    FocusType.Visible = False
                    FocusSerial.Visible = False
                    FocusNonCont.Visible = True
                    FocusNonCont.Text = [GetText]("NotConectLens")
                Else
                    FocusType.Text = lensSet(0)
                    FocusNonCont.Visible = False
                    FocusSerial.Text = [GetText]("SerialNo") & lensSet(2)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads "CameraModel" plus the camera number, for example "CameraModel0", and returns the text
    ''' before the first comma.
    ''' </summary>
    Private Function GetCameraModel(cameraNo As Integer) As String
        Dim strEx As String = ""
        Try
            Dim strData As String = UnitDataS("CameraModel" & cameraNo.ToString)
            ' Empty data, or any exception while reading, leaves the result as an empty string.
            If strData = "" Then
            Else
                Dim s() As String = strData.Split(",".ToCharArray())
                strEx = s(0)
            End If
        Catch ex As Exception

        End Try

        Return strEx
    End Function
End Class
