' Fills the camera image form's controls when it starts and saves the selected camera number.
' InitControl first initializes the child setting controls and sets localized captions through
' GetText. It then loads combo box items from comma-separated lists in unit data, keyed by the
' current camera number, and fills the model and serial labels from comma-separated records. Small
' getter functions parse those records and return an empty string when a record is missing or too
' short. ChangeWbSldForCamera then replaces the white balance slider defaults set just before it,
' and DataSave writes the selected camera number back to unit data.
Imports CameraImageFHV_Support
Imports FHV_LensSettingControl
Imports FHV_LightSettingControl
Imports FZ_CustomControl
Imports FZ_FormBase
Imports LightSettingControlFHSupplement

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "定数・Enum・構造体"

#Region "  Structures  "

#End Region

#End Region

#Region "変数"

#End Region

#Region "コントロール"
#End Region

#Region "イベント割り当て"

#End Region

#Region "機能関数"

    ''' <summary>
    ''' 初期データ入力
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        ' Any exception in this block is caught and ignored, so initialization stops silently at
        ' the failing step and every control after it keeps its designer values.
        Try
            ' Each child setting control receives this form as its owner before any caption or
            ' list on the form is set.
            ctrlCameraSettingDigital.InitControl(Me)

            ctrlLightSettingMDMC.InitControl(Me)
            ctrlLightSettingTCC1PS.InitControl(Me)
            ctrlLightSettingFH.InitControl(Me)

            ctrlLightSettingLTMFull.InitControl(Me)
            ctrlLightSettingLTMSingle.InitControl(Me)

            ' The line brightness control is tied both to this form and to the main image control
            ' imgMain.
            lbcLineBright.InitControl(Me, imgMain)

            'カメラの数に変更
            tabmenuCameraSelect.Text = GetText("SelectCamera")
            'タブの見出し
            TabPage1.Text = GetText("CameraSet")
            TabPage3.Text = GetText("Screenadjust")
            TabPage4.Text = GetText("Whitebalance")
            TabPage5.Text = GetText("Calibration")
            TabPage6.Text = GetText("GrpLensSetting")
            tabpageCamera.Text = GetText("Camera")
            btnHelp.Text = GetText("Help")

            '［カメラ]タブ
            GroupPanel9.TitleText = GetText("WhitebalanceSet")
            ' The same "Camera" text is reused here with a colon appended as a field label.
            LabelEx3.Text = GetText("Camera") & ":"
            '撮像ゲイン設定チェックボックス
            ckGainSetting.Text = GetText("CameraGainSetting")
            '撮像ゲイン設定チェックボックスで設定する項目に関するメッセージの表示
            lblGainWarnMsg.Text = GetText("GainWarnMsg1") & vbNewLine &
                                GetText("GainWarnMsg2") & vbNewLine & GetText("GainWarnMsg3")

            grpLightModelSet.TitleText = GetText("LightModel")
            LabelEx4.Text = GetText("Model") & ":"
            LabelEx5.Text = GetText("Model") & ":"

            FocusTitel.Text = GetText("Model") & ":"
            grpFocusModelSet.TitleText = GetText("LensModel")

            '［画面調整］タブ
            grpLenSet3.TitleText = GetText("CommonParameter")
            lblDensityComment1.Text = GetText("DensityComment1")
            lblAdjustArea.Text = GetText("AdjustArea")
            btnAreaSet.Text = GetText("AriaSet")
            lblAreaComment1.Text = GetText("AreaComment1")
            lblAreaComment2.Text = GetText("AreaComment2")

            '［ホワイトバランス]タブ
            btnWhiteAutoSet.Text = GetText("AutoSet")

            '［キャリブレーション]タブ
            '［キャリブポイント設定方法］
            GroupPanel6.TitleText = GetText("calibappointMethod")
            rdoPoint.Text = GetText("PointAppointment")
            rdoVal.Text = GetText("ValueAppointment")

            '［ライト選択]タブ
            GroupPanel2.TitleText = GetText("SelectLight")

            '［画像取込]タブ
            grpCameraModelSet.TitleText = GetText("CameraModelSet")
            '取込みボタンを押したときの、カメラ選択に関するメッセージの表示
            lblCameraModelSelectWarnMsg.Text = GetText("CameraModelSelectWarnMsg1") & vbNewLine &
                                                  GetText("CameraModelSelectWarnMsg2") & vbNewLine & GetText("CameraModelSelectWarnMsg3")

            Dim i As Integer
            Dim sCameraModelList As String
            Dim sInternalLightModelList As String
            Dim sLensModelList As String
            Dim lCameraModelList() As String
            Dim lInternalLightModelList() As String
            Dim lLensModelList() As String

            ' The three model combo boxes are cleared and refilled only when actMode is negative;
            ' for zero or a positive value they keep whatever items they already hold.
            If (actMode < 0) Then
                'シリアルコンバーター用ダミー画像取込時以外はコンボボックスから毎回削除してから設定する
                'カメラ
                sCameraModelList = UnitDataS("cameraModelList" & iCameraNo)
                ' Split on commas yields one combo item per field, e.g. "A,B" gives two items; an
                ' empty list string gives a single empty item.
                lCameraModelList = Split(sCameraModelList, ",")

                With Me.cmbCameraModel
                    .Items.Clear()
                    ' Clear runs before BeginUpdate, so only the adds are batched into one
                    ' repaint.
                    .BeginUpdate()

                    For i = 0 To lCameraModelList.Length - 1
                        .Items.Add(lCameraModelList(i))
                    Next
                    .EndUpdate()
                End With

                '内部光源
                sInternalLightModelList = UnitDataS("internalLightModelList" & iCameraNo)
                lInternalLightModelList = Nothing
                lInternalLightModelList = Split(sInternalLightModelList, ",")

                With Me.cmbInternalLightModel
                    .Items.Clear()
                    .BeginUpdate()

                    For i = 0 To lInternalLightModelList.Length - 1
                        .Items.Add(lInternalLightModelList(i))
                    Next
                    .EndUpdate()
                End With

                'レンズ
                sLensModelList = UnitDataS("lensModelList" & iCameraNo)
                lLensModelList = Nothing
                lLensModelList = Split(sLensModelList, ",")

                With Me.cmbLensModel
                    .Items.Clear()
                    .BeginUpdate()

                    For i = 0 To lLensModelList.Length - 1
                        .Items.Add(lLensModelList(i))
                    Next
                    .EndUpdate()
                End With
            End If

            ' Details view with three fixed-width centered columns (37, 125 and 125 pixels) shows
            ' each calibration point as number, point and actual value.
            With lstPointSet
                .View = View.Details
                .Columns.Add(GetText("No"), 37, HorizontalAlignment.Center)
                .Columns.Add(GetText("Point"), 125, HorizontalAlignment.Center)
                .Columns.Add(GetText("Actual"), 125, HorizontalAlignment.Center)
                .FullRowSelect = True
            End With

            lblPintMemo.Text = GetText("PointClickMes")
            btnDelete.Text = GetText("Delete")
            btnEdit.Text = GetText("Edit")
            btnMakeCalib.Text = GetText("MakeCalib")
            grpCalib.TitleText = GetText("CalibParam")

            grpDispImage.TitleText = GetText("Disp")
            LabelEx1.Text = GetText("Sight")
            rdoSru.Text = GetText("Through")
            RadioButton1.Text = GetText("SaveImg")
            lblPoint.Text = GetText("Coordinate")
            lblOriginPoint.Text = GetText("Origin")
            lblBai.Text = GetText("Magnification")
            lblAutoSetting.Text = GetText("AutoSetPossible")

            grpDispImage.Visible = False

            ' The default coordinate system is chosen by matching the text of the second item,
            ' "Lefthand".
            With cmbPoint
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("Righthand"))
                .Items.Add(GetText("Lefthand"))
                .EndUpdate()
                .Text = GetText("Lefthand")
            End With

            ' The origin defaults to the first item, "Upperleft".
            With cmbOriginPoint
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("Upperleft"))
                .Items.Add(GetText("Lowerleft"))
                .Items.Add(GetText("Center"))
                .EndUpdate()
                .Text = GetText("Upperleft")
            End With

            'カラーバーを0.001単位で設定するため。
            With sldRed
                ' Three decimal digits together with a 0.001 minimum give the slider its 0.001
                ' resolution.
                .DecimalDigits = 3

                .MinValue = 0.001
            End With

            With sldGleen
                .DecimalDigits = 3

                .MinValue = 0.001
            End With

            With sldBlue
                .DecimalDigits = 3

                .MinValue = 0.001
            End With


            ' Must run after the slider defaults above, because it overwrites minimum, maximum and
            ' step whenever a white balance record exists for the camera; without a record these
            ' defaults remain.
            Call ChangeWbSldForCamera()

            ' The lens setting control is initialized with the unit number rather than the camera
            ' number.
            ctrLensSetting.InitControl(Me, unitNo)
            With cmbUnitSelect
                .Items.Clear()
                .BeginUpdate()
                .Items.Add("μm")
                .Items.Add("mm")
                .Items.Add("cm")
                .Items.Add("m")
                .EndUpdate()
                ' "mm" is preselected, but the combo box is hidden right after, so this unit stays
                ' fixed unless other code shows the box.
                .Text = "mm"
            End With

            cmbUnitSelect.Visible = False

            'キャプチャボタンの使用不可
            '画面調整とカメラ設定とポイントセットの取り込みボタンは使用不可にする
            btnMakeCalib.Enabled = False               'CalibTabのキャプチャ
            ' On each of the camera, point set and focus tabs, the capture panel is hidden and the
            ' import panel is shown.
            grppnlFigureSetC.Visible = False             'カメラタブのキャプチャ
            grppnlImageSetC.Visible = True               'カメラタブの取込
            grppnlFigureSetI.Visible = False             'ポイントセットタブのキャプチャ
            grppnlImageSetI.Visible = True               'ポイントセットタブの取込
            grppnlFigureSetF.Visible = False             'フォーカスタブのキャプチャ
            grppnlImageSetF.Visible = True               'フォーカスタブの取込

            '郷グループ設定での色々一括CAMERA設定
            existCameraImage = False
            Dim thisUnitIdent As String
            thisUnitIdent = GetUnitItemIdent(unitNo)
            For i = 0 To unitNo - 1
                If (GetUnitItemIdent(i) = thisUnitIdent) Then
                    existCameraImage = True
                    Exit For
                End If
            Next

            'InLight/外部光源用文字
            With cmbBoxLightMode
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("OutLight"))
                .Items.Add(GetText("InLight"))
                .EndUpdate()
            End With

            ' DropDownList lets the user pick only listed items; the default texts assigned
            ' earlier already match listed items.
            cmbPoint.DropDownStyle = ComboBoxStyle.DropDownList
            cmbOriginPoint.DropDownStyle = ComboBoxStyle.DropDownList
            cmbUnitSelect.DropDownStyle = ComboBoxStyle.DropDownList
            cmbBoxLightMode.DropDownStyle = ComboBoxStyle.DropDownList
            cmbCameraModel.DropDownStyle = ComboBoxStyle.DropDownList
            cmbInternalLightModel.DropDownStyle = ComboBoxStyle.DropDownList
            cmbLensModel.DropDownStyle = ComboBoxStyle.DropDownList


            'カメラの型式の表示
            CameraType.Text = GetCameraModel(0)
            lblCameraSerial.Text = GetText("SerialNo") & GetCameraSerial(0)

            ' A one-element array holds the single model select control.
            Dim cameraModelSelectBoxes(0) As CameraModelSelectBox
            cameraModelSelectBoxes(0) = ctlCameraModelSelect0
            Dim cameraNo As Integer = 0

            ' A stored light mode of 0 selects index 0 (OutLight) and any other value selects
            ' index 1 (InLight), following the order in which the items were added.
            lightMode = UnitDataN("lightMode" & iCameraNo.ToString)
            If lightMode = 0 Then
                cmbBoxLightMode.SelectedIndex = 0
                cmbBoxLightMode.Refresh()
            Else
                cmbBoxLightMode.SelectedIndex = 1
                cmbBoxLightMode.Refresh()
            End If

            '内部照明
            Dim sInternalLightTypeName As String
            sInternalLightTypeName = GetInternalLightTypeName(0)
            ' An empty name is shown as "not connected", and the internal light serial label is
            ' hidden.
            If sInternalLightTypeName = "" Then
                'Name=="" シリアルで区別不可
                LightTypeIn.Text = GetText("InLightNotConnect")
                LightSerialIn.Visible = False
            Else
                LightTypeIn.Text = sInternalLightTypeName
                LightSerialIn.Text = GetText("SerialNo") & GetInternalLightSerialIn(0)
            End If

            '外部照明
            Dim sOutsideLightTypeName As String
            sOutsideLightTypeName = GetOutsideLightTypeName(0)
            ' An empty name covers both a missing record and a record whose second field is "0".
            If sOutsideLightTypeName = "" Then
                'Name=="" シリアルで区別不可
                LightTypeOut.Text = GetText("OutLightNotConnect")
            Else
                LightTypeOut.Text = sOutsideLightTypeName
            End If


            'レンズ型式の表示
            Dim focusdata As String = UnitDataS("lensModelInfo" & iCameraNo)                                'フォーカスタブのヘッダの表示内容
            ' The lens record holds the model in field 0 and the serial in field 2. If the whole
            ' record is empty, the focus labels keep their designer state.
            If focusdata <> "" Then
                Dim focusparam As String() = focusdata.Split(",")

                If focusparam(0) = "" Then
                    FocusTitel.Visible = True
                    FocusType.Visible = False
                    FocusSerial.Visible = False

                    FocusNonCont.Visible = True
                    FocusNonCont.Text = GetText("NotConectLens")
                Else
                    FocusType.Text = focusparam(0)
                    FocusNonCont.Visible = False
                    ' A record with fewer than three fields throws here, and the outer catch then
                    ' ends the rest of InitControl.
                    FocusSerial.Text = GetText("SerialNo") & focusparam(2)                                  'シリアルの表示
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    '''カメラモデル名を取得する
    ''' </summary>
    ''' <param name="cameraNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCameraModel(ByVal cameraNo As Integer) As String
        ' Reads field 0 of the "CameraModel" record for the given camera, e.g. "A,123" gives "A".
        ' A missing record or any parse error returns an empty string.
        Dim cameraModel As String = ""

        Try
            Dim camreModelData As String = UnitDataS("CameraModel" & cameraNo.ToString)
            If (camreModelData <> "") Then

                Dim camreModelparam As String() = camreModelData.Split(",")
                cameraModel = camreModelparam(0)
            End If
        Catch ex As Exception

        End Try

        Return cameraModel
    End Function

    ''' <summary>
    ''' カメラのシリアル番号を取得する
    ''' </summary>
    ''' <param name="cameraNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCameraSerial(ByVal cameraNo As Integer) As String
        Dim cameraSerial As String = ""

        Try
            Dim camreModelData As String = UnitDataS("CameraModel" & cameraNo.ToString)
            If (camreModelData <> "") Then
                Dim camreModelparam As String() = camreModelData.Split(",")
                ' The serial is field 1 of the same record as the model; a record with no comma
                ' makes this index fail, and the catch returns an empty string.
                cameraSerial = camreModelparam(1)                   'シリアルNoを取得
            End If

        Catch ex As Exception

        End Try

        Return cameraSerial
    End Function

    ''' <summary>
    ''' 外部光源カメラの名称を取得する
    ''' </summary>
    ''' <param name="cameraNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetOutsideLightTypeName(ByVal cameraNo As Integer) As String
        Dim lightName As String = ""

        Try
            ' The "_light" record holds the name in field 0 and a flag in field 1.
            Dim camreModelData As String = UnitDataS("_light" & cameraNo.ToString)
            If (camreModelData <> "") Then
                Dim camreModelparam As String() = camreModelData.Split(",")
                ' A flag of "0" suppresses the name, e.g. "L,0" returns "" and "L,1" returns "L",
                ' so the caller shows the light as not connected.
                If camreModelparam(1) <> "0" Then
                    lightName = camreModelparam(0)
                End If
            End If

        Catch ex As Exception

        End Try

        Return lightName
    End Function

    ''' <summary>
    ''' 内部光源の名称を取得する
    ''' </summary>
    ''' <param name="cameraNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetInternalLightTypeName(ByVal cameraNo As Integer) As String
        Dim lightName As String = ""

        Try
            ' Name and serial come from the same "internalLightModelInfo" record, in fields 0 and
            ' 2 respectively.
            Dim camreModelData As String = UnitDataS("internalLightModelInfo" & cameraNo.ToString)
            If (camreModelData <> "") Then
                Dim camreModelparam As String() = camreModelData.Split(",")
                lightName = camreModelparam(0)                 '内藏光源型号
            End If
        Catch ex As Exception

        End Try

        Return lightName
    End Function

    ''' <summary>
    ''' 内部光源のシリアルNoを取得する
    ''' </summary>
    ''' <param name="cameraNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetInternalLightSerialIn(ByVal cameraNo As Integer) As String
        Dim lightSerialIn As String = ""

        Try
            Dim camreModelData As String = UnitDataS("internalLightModelInfo" & cameraNo.ToString)
            If (camreModelData <> "") Then
                Dim camreModelparam As String() = camreModelData.Split(",")
                ' The serial is field 2; a record with fewer than three fields is caught and
                ' returns an empty string.
                lightSerialIn = camreModelparam(2)                   'シリアルNoを取得
            End If
        Catch ex As Exception

        End Try

        Return lightSerialIn
    End Function

    ''' <summary>
    ''' 撮像ゲインを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ckGainSetting_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckGainSetting.CheckStateChanged
        ' Only the Checked state enables gain setting; Unchecked and Indeterminate both disable
        ' it.
        If (ckGainSetting.CheckState = CheckState.Checked) Then
            ctrlCameraSettingDigital.EnableGainSetting(True)
        Else
            ctrlCameraSettingDigital.EnableGainSetting(False)
        End If

    End Sub



    ''' <summary>
    ''' 撮像ゲインの設定が可能かどうかを表すメッセージを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ChangeWarnMsgForCamera()
        ' For cameras that isSqCamera accepts, the checkbox is reset to Unchecked. When this
        ' changes its state, CheckStateChanged fires and gain setting is disabled. For other
        ' cameras, the checkbox and message are only hidden and the check state is left unchanged.
        If isSqCamera(iCameraNo) = True Then
            ckGainSetting.CheckState = CheckState.Unchecked
            ckGainSetting.Visible = True
            lblGainWarnMsg.Visible = True
        Else
            ckGainSetting.Visible = False
            lblGainWarnMsg.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' カメラ構成に応じたホワイトバランス設定スライドバーの設定をする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ChangeWbSldForCamera()
        ' The record holds three "/"-separated groups for red, green and blue. Each group is a
        ' comma list whose fields 1, 2 and 3 are minimum, maximum and small change; field 0 is not
        ' read.
        Dim data As String = UnitDataS("_whiteBalance" & iCameraNo)
        If data <> "" Then
            Dim param() As String = data.Split("/")
            Dim colorRData() As String = param(0).Split(",")
            Dim colorGData() As String = param(1).Split(",")
            Dim colorBData() As String = param(2).Split(",")

            ' Parsed with the ci format provider. For example, a red group "r,0.5,2.0,0.01" sets
            ' minimum 0.5, maximum 2.0 and step 0.01. This method has no Try, so a malformed
            ' record throws to the caller.
            sldRed.MinValue = Double.Parse(colorRData(1), ci)
            sldRed.MaxValue = Double.Parse(colorRData(2), ci)
            sldRed.SmallChange = Double.Parse(colorRData(3), ci)

            sldGleen.MinValue = Double.Parse(colorGData(1), ci)
            sldGleen.MaxValue = Double.Parse(colorGData(2), ci)
            sldGleen.SmallChange = Double.Parse(colorGData(3), ci)

            sldBlue.MinValue = Double.Parse(colorBData(1), ci)
            sldBlue.MaxValue = Double.Parse(colorBData(2), ci)
            sldBlue.SmallChange = Double.Parse(colorBData(3), ci)

        End If
    End Sub

    ''' <summary>
    ''' データセーブ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataSave()
        ' Stores the selected camera number under the "cameraNo" unit data key.
        UnitDataN("cameraNo") = iSelectCanmeraNo
    End Sub

#End Region

End Class
