' Builds the camera settings form and moves one set of shared controls between its tabs. When a
' tab becomes active, the OK, Cancel and Help buttons, the main image with its toolstrip, the view
' buttons and the histogram are moved onto that page. The timers that belong to the page are
' started and all others stopped, then data is reloaded and the image redrawn. InitControl runs
' once to set up the camera-kind and lighting sub-controls, captions, slider ranges and combo
' lists. It also shows camera, light and lens details that small getters read by field position
' from comma-separated unit data strings. setWhiteBalanceLimit and InitLenz are called from
' InitControl to apply stored colour limits and to find an earlier camera item.
Imports CameraImageFHV_Support.clsCalib
Imports CameraImageSupport
Imports CameraImageFHV_Support
Imports System.Runtime.InteropServices

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "アイテムがアクティブになったときの処理"
    Private Sub tcNormal2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal2.SelectedIndexChanged
        ' Nothing is moved until bInit is True, so selection changes raised before that flag is
        ' set leave every control where it is.
        If bInit = False Then Exit Sub
        ' pageNo is the zero-based tab index, and the page numbers tested below (1 to 5) follow
        ' that tab order.
        Dim pageNo = tcNormal2.SelectedIndex
        '使用するタブコントロール以下のコントロールを追加する
        '各タブで共通コントロールを使う場合はそれも追加する
        tcNormal2.TabPages(pageNo).Controls.Add(btnOK)
        ' A WinForms control has one parent, so adding it to the newly selected page removes it
        ' from the page it was on; this is how a single set of buttons and one image view serve
        ' every tab.
        tcNormal2.TabPages(pageNo).Controls.Add(btnCancel)
        tcNormal2.TabPages(pageNo).Controls.Add(btnHelp)
        tcNormal2.TabPages(pageNo).Controls.Add(imgMain) 'インターナル表示へ
        tcNormal2.TabPages(pageNo).Controls.Add(imgMainToolStrip) 'インターナル表示へ
        tcNormal2.TabPages(pageNo).Controls.Add(btnViewChange)
        tcNormal2.TabPages(pageNo).Controls.Add(btn1Shot)
        '配置座標をリセットする
        btnHelp.Location = New Point(3, 659)
        ' After the move the three buttons are put back on one row at y 659, Help at x 3 and OK
        ' and Cancel to its right, so they sit at the same spot on whichever page now holds them.
        btnOK.Location = New Point(201, 659)
        btnCancel.Location = New Point(287, 659)

        ' On page 2 the histogram goes into grpPnlAdjustBright2 and the combine-state panel is
        ' nested in grppnlAdjustBright, 4 pixels under it; for example, a Bottom of 300 gives a
        ' Top of 304.
        If pageNo = 2 Then
            '表示画像輝度調整タブ
            grppnlAdjustBright.Visible = True
            grpPnlAdjustBright2.Controls.Add(imgHistgram)
            grppnlAdjustBright.Controls.Add(grppnlCombineState)
            grppnlCombineState.Top = grpPnlAdjustBright2.Bottom + 4
        ElseIf pageNo = 1 Then
            ' On page 1 the same histogram and combine-state panel are taken back, the panel
            ' placed directly on tab page 1 and 4 pixels under grppnlCombineSetting; other pages
            ' leave both wherever they were last put.
            grppnlBrightRange.Controls.Add(imgHistgram)
            tcNormal2.TabPages(1).Controls.Add(grppnlCombineState)
            grppnlCombineState.Top = grppnlCombineSetting.Bottom + 4

        End If
        ' The area frame figSetArea is shown only on pages 2 and 4, so the wide selection frame
        ' can be moved and recalculated only there.
        If pageNo = 2 Or pageNo = 4 Then
            '領域設定の時だけ、広域選択枠の移動と再計算を可能にする
            tcNormal2.TabPages(pageNo).Controls.Add(figSetArea)
        End If
        ' The white balance state is refreshed before its timer starts, and the timer runs only
        ' while page 4 is shown.
        If pageNo = 4 Then
            '色温度調整
            UpdateWhiteBalanceState()
            tmrWhiteBalance.Enabled = True
        Else
            tmrWhiteBalance.Enabled = False
        End If
        '校正の中の点合わせの時だけカーソルをレート表示
        If pageNo = 5 And rdoPoint.Checked = True Then
            ' The calibration cursor timer ticks every 100 ms only when page 5 is shown and point
            ' mode is chosen; on page 5 with another mode it is stopped as well.
            tmrCalibCursor.Interval = 100
            tmrCalibCursor.Enabled = True
        Else
            tmrCalibCursor.Enabled = False
        End If
        ' Page 3 starts the zoom timer at 100 ms and the camera parameter check, and tells
        ' lbcLineBright whether it is visible; every other page stops both timers and passes
        ' False.
        If pageNo = 3 Then
            tmrUpdateZoom.Interval = 100
            tmrUpdateZoom.Enabled = True
            TimerCamParaCheck.Enabled = True
            lbcLineBright.VisibleChanged(True)
        Else
            tmrUpdateZoom.Enabled = False
            TimerCamParaCheck.Enabled = False
            lbcLineBright.VisibleChanged(False)
        End If
        ' Data is reloaded after the controls are moved, so the values land on controls that now
        ' belong to the visible page.
        DataLoad()
        imgMain.Refresh()
        DispCommonParam()
        ' operateSamplingNo becomes 0 only on page 5 with sampling selected, and -1 in every other
        ' case, so leaving the calibration page always resets it.
        If pageNo = 5 Then
            '校正の時のみ、value値を保存
            If rdoSampling.Checked Then
                UnitDataN("operateSamplingNo") = 0
            Else
                UnitDataN("operateSamplingNo") = -1
            End If
        Else
            UnitDataN("operateSamplingNo") = -1
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Sets up every control of the form once: sub-controls first, then captions, lists and ranges,
    ''' then the labels that show the connected devices.
    ''' </summary>
    Private Sub InitControl()
        ' An exception anywhere in the block ends setup at that step, and the controls not yet
        ' reached keep their designer state.
        Try
            Dim str1 As String, str2 As String, str3 As String, str4 As String
            Dim lengrp As ProcItemForm.ProcItemForm
            ' Only one camera-settings control is set up: kind 1 gets the analogue one, kind 2 the
            ' IEEE 1394 one, and any other value the digital one.
            Select Case iMachineKind
                Case 1 'アナログ
                    ctrlCameraSettingAnalog.InitControl(Me)
                Case 2 '1394
                    ctrlCameraSettingIEEE1394.InitControl(Me)
                Case Else 'FHV
                    ctrlCameraSettingDigital.InitControl(Me)
            End Select

            If Me.UnitDataN("CameraType") = 0 Then
                grpLenSet3.Visible = True 'RGB
            Else
                grpLenSet3.Visible = False 'RGB
            End If
            lengrp = Me
            lbcLineBright.InitControl(lengrp, imgMain)
            ctrLensSetting.InitControl(Me, unitNo)

            grpLenSet3.Visible = False

            ctrlLightSettingLTMFull.InitControl(Me)
            ctrlLightSettingLTMSingle.InitControl(Me)
            ctrlLightSetting.InitControl(Me)
            '表示調整用LBC
            lengrp = Me
            lbcLineBright.InitControl(lengrp, imgMain)

            ' Tab captions are looked up by key through GetText, so they follow the language that
            ' GetText serves.
            TabPage1.Text = GetText("CameraSet")
            TabPage2.Text = GetText("HDRSet")
            TabBright.Text = GetText("AdjustSet")
            TabPage3.Text = GetText("Screenadjust")
            TabPage4.Text = GetText("Whitebalance")
            TabPage5.Text = GetText("Calibration")
            TabPage6.Text = GetText("SelectCamera")
            TabPage7.Text = GetText("GrpLensSetting")

            btnOK.Text = GetText("OK")
            btnCancel.Text = GetText("Cancel")
            btnHelp.Text = GetText("Help")

            'タイトル文字列セット

            grpSelectSet.TitleText = GetText("SelectSet")
            lblCameraNo.Text = GetText("CameraNo")
            GroupPanel9.TitleText = GetText("WhitebalanceSet")

            ' The general model group is placed at (3, 510) and hidden, while the camera, light
            ' and lens model groups are stacked at y 15, 125 and 225.
            grpCameraModelSet.Location = New Point(3, 510)
            grpCameraModelSet.Visible = False
            LabelEx8.Text = GetText("Camera") + ":"
            grpLightModelSet.TitleText = GetText("LightModel")
            LabelEx7.Text = GetText("Model") + ":"
            FocusTitel.Text = GetText("Model") + ":"
            grpFocusModelSet.TitleText = GetText("LensModel")


            grpCameraModelSetFHV.Location = New Point(3, 15)
            grpLightModelSet.Location = New Point(3, 125)
            grpFocusModelSet.Location = New Point(3, 225)

            'toolstrip
            ToolTip1.SetToolTip(Me.btn1Shot, GetText("OneShot"))
            ToolTip1.SetToolTip(Me.btnViewChange, GetText("ThroughFreezeSwitch"))

            'レンズ設定
            grpLenSet2.Visible = False
            grpLightSelect.TitleText = GetText("SelectLight")

            'カメラ番号設定
            '一応資料に決まりはないけど他はCamera0とかなので
            With cmbCameraNo
                ' The camera list holds numbers 0 to UseCameraNoMax - 1, plus overCameraNo when it
                ' is above 0; with a maximum of 2 and an extra number of 5 the entries read
                ' Camera0, Camera1 and Camera5.
                Dim list As New List(Of clsCameraNo)
                For i As Integer = 0 To UseCameraNoMax - 1
                    list.Add(New clsCameraNo(i, GetText("Camera") + CStr(i)))
                Next
                If overCameraNo > 0 Then
                    list.Add(New clsCameraNo(overCameraNo, GetText("Camera") + CStr(overCameraNo)))
                End If
                ' ValueMember and DisplayMember must name the No and Name properties of
                ' clsCameraNo, and SelectedValue then selects the entry by camera number, not by
                ' position.
                .DataSource = list
                .ValueMember = "No"
                .DisplayMember = "Name"
                .SelectedValue = Me.iCameraNo
            End With

            '機種選択(動作モードが登録モードの場合のみ)
            If actMode < 0 Then
                ' Only when actMode is below 0 are the model lists filled, each from a
                ' comma-separated unit data value keyed with the current camera number, one combo
                ' item per field.
                Dim camModelList As String() = Split(Me.UnitDataS("cameraModelList" & iCameraNo), ",")
                Dim lightModelList As String() = Split(Me.UnitDataS("internalLightModelList" & iCameraNo), ",")
                Dim lensModelList As String() = Split(Me.UnitDataS("lensModelList" & iCameraNo), ",")
                With Me.cmbCameraModel
                    ' BeginUpdate holds back redrawing until EndUpdate, so the list is painted
                    ' once after all items are added.
                    .Items.Clear()
                    .BeginUpdate()
                    For i As Integer = 0 To camModelList.Length - 1
                        .Items.Add(camModelList(i))
                    Next
                    .EndUpdate()
                End With
                With Me.cmbInternalLightModel
                    .Items.Clear()
                    .BeginUpdate()
                    For i As Integer = 0 To lightModelList.Length - 1
                        .Items.Add(lightModelList(i))
                    Next
                    .EndUpdate()
                End With
                With Me.cmbLensModel
                    .Items.Clear()
                    .BeginUpdate()
                    For i As Integer = 0 To lensModelList.Length - 1
                        .Items.Add(lensModelList(i))
                    Next
                    .EndUpdate()
                End With
            End If

            grpLenSet2.TitleText = GetText("LensSet")

            ' The zoom, focus and iris sliders get their titles here; their value ranges are set
            ' further down.
            sldZoom.Title = GetText("DataTitle_zoom")
            sldFocus.Title = GetText("DataTitle_focus")
            sldAilis.Title = GetText("DataTitle_iris")
            btnAutoSetAilisC.Text = GetText("AutoSet")
            btnAutoSetFocusC.Text = GetText("AutoSet")
            grpLenSet3.TitleText = GetText("CommonParameter")
            lblDensityComment1.Text = GetText("DensityComment1")
            lblDensityComment2.Text = GetText("DensityComment2")
            lblIrisDensity.Text = GetText("ReferenceDensity")
            lblAdjustArea.Text = GetText("AdjustArea")
            btnAreaSet.Text = GetText("AriaSet")
            lblAreaComment1.Text = GetText("AreaComment1")
            lblAreaComment2.Text = GetText("AreaComment2")


            btnWhiteAutoSet.Text = GetText("AutoSet")

            GroupPanel6.TitleText = GetText("calibappointMethod")
            rdoPoint.Text = GetText("PointAppointment")
            rdoVal.Text = GetText("ValueAppointment")


            TabPage6.Text = GetText("CameraModel")
            grpCameraModelSetFHV.TitleText = GetText("CameraModelSet")
            ' The warning label joins three text entries with line breaks, so it shows three
            ' lines.
            lblCameraModelSelectWarnMsg.Text = GetText("CameraModelSelectWarnMsg1") & vbCrLf & _
                                               GetText("CameraModelSelectWarnMsg2") & vbCrLf & _
                                               GetText("CameraModelSelectWarnMsg3")

            ' The point list uses detail view with number, point and actual columns of 37, 125 and
            ' 125 pixels, and FullRowSelect makes a click select the whole row.
            With lstPointSet
                .View = View.Details
                .Columns.Add(GetText("No"), 37, HorizontalAlignment.Center)
                .Columns.Add(GetText("Point"), 125, HorizontalAlignment.Center)
                .Columns.Add(GetText("Actual"), 125, HorizontalAlignment.Center)
                .FullRowSelect = True
            End With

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
            grpDispImage.Visible = False '仕様変更により非表示
            '座標位置指定セット
            With cmbPoint
                ' Coordinate direction offers right-hand and left-hand, starting on left-hand; the
                ' style is set to DropDownList further down.
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("Righthand"))
                .Items.Add(GetText("Lefthand"))
                .EndUpdate()
                .Text = GetText("Lefthand")
            End With

            '原点指定セット
            With cmbOriginPoint
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("Upperleft"))
                .Items.Add(GetText("Lowerleft"))
                .Items.Add(GetText("Center"))
                .EndUpdate()
                .Text = GetText("Upperleft") '左上にしておく
            End With

            '色温度調整値セット
            With sldRed
                ' Each colour gain slider starts at 0.001 to 7.999 with three decimals;
                ' setWhiteBalanceLimit then replaces these limits when white balance data is
                ' stored.
                .DecimalDigits = 3
                .MinValue = 0.001
                .MaxValue = 7.999
            End With
            With sldGreen
                .DecimalDigits = 3
                .MinValue = 0.001
                .MaxValue = 7.999
            End With
            With sldBlue
                .DecimalDigits = 3
                .MinValue = 0.001
                .MaxValue = 7.999
            End With
            setWhiteBalanceLimit()

            '変更入力値範囲設定（デバイスの仕様より）
            With sldZoom
                ' Zoom and focus take whole numbers from 0 to 1023 and iris from 0 to 31, so the
                ' sliders cannot send values outside these ranges.
                .DecimalDigits = 0
                .MinValue = 0
                .MaxValue = 1023
            End With
            With sldFocus
                .DecimalDigits = 0
                .MinValue = 0
                .MaxValue = 1023
            End With
            With sldAilis
                .DecimalDigits = 0
                .MinValue = 0
                .MaxValue = 31
            End With

            '単位変更値セット
            With cmbUnitSelect
                ' The unit list offers μm, mm, cm and m and starts on mm, but the combo is hidden
                ' right after.
                .Items.Clear()
                .BeginUpdate()
                .Items.Add("μm")
                .Items.Add("mm")
                .Items.Add("cm")
                .Items.Add("m")
                .EndUpdate()
                .Text = "mm" 'とりあえずMMにしておく
            End With
            cmbUnitSelect.Visible = False

            '校正ボタン設定
            btnMakeCalib.Enabled = False

            grppnlFigureSetC.Visible = False
            grppnlImageSetC.Visible = True

            grppnlFigureSetI.Visible = False
            grppnlImageSetI.Visible = True
            'レンズセットを初期化
            InitLenz()

            '機種パネル制御
            setModePanelVisible()

            '明るさ調整モード設定
            setAdjustEnable()

            'シャッタースピードスライダ制御
            setValShutterEnable()

            ' DropDownList stops typing into these combos, so only listed entries can be chosen.
            cmbCameraNo.DropDownStyle = ComboBoxStyle.DropDownList
            cmbPoint.DropDownStyle = ComboBoxStyle.DropDownList
            cmbOriginPoint.DropDownStyle = ComboBoxStyle.DropDownList
            cmbUnitSelect.DropDownStyle = ComboBoxStyle.DropDownList

            'カメラ機種選択
            'アナログ対応のため、24種類を超える場合にはコントロールを増やす事
            ctlCameraModelSelect0.InitControl(Me, Integer.MinValue)

            '機種選択未選択の場合、ラベル非表示
            Dim tempstr As String = ""
            ' With no camera model list stored, the model warning label is hidden.
            GetUnitData("cameraModelList", tempstr)
            If tempstr = "" Then
                lblCameraModelSelectWarnMsg.Visible = False
            End If

            'ライトセレクトモード
            With cmbBoxLightMode
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("OutLight"))
                .Items.Add(GetText("InLight"))
                .EndUpdate()
            End With
            cmbBoxLightMode.DropDownStyle = ComboBoxStyle.DropDownList
            cmbCameraModel.DropDownStyle = ComboBoxStyle.DropDownList
            cmbInternalLightModel.DropDownStyle = ComboBoxStyle.DropDownList
            cmbLensModel.DropDownStyle = ComboBoxStyle.DropDownList

            'カメラ機種表示
            CameraType.Text = GetCameraModel(0)
            ' Model and serial come from the first and second comma fields of the entry for camera
            ' 0.
            lblCameraSerial.Text = GetText("SerialNo") + GetCameraSerial(0)

            Dim camSelectBox() As CameraModelSelectBox = New CameraModelSelectBox() { _
            CameraModelSelectBox2}

            ' A stored light mode of 0 selects the first entry, outside light; any other value
            ' selects inside light.
            lightMode = UnitDataN("lightMode" + iCameraNo.ToString)
            If lightMode = 0 Then
                cmbBoxLightMode.SelectedIndex = 0
                cmbBoxLightMode.Refresh()
            Else
                cmbBoxLightMode.SelectedIndex = 1
                cmbBoxLightMode.Refresh()
            End If

            '内部ライトモデル
            str1 = GetInternalLightTypeName(0)

            ' An empty internal light name is taken as no light connected: a not-connected message
            ' is shown and the serial label hidden.
            If str1 = "" Then
                LightTypeIn.Text = GetText("InLightNotConnect")
                LightSerialIn.Visible = False
            Else
                LightTypeIn.Text = str1
                LightSerialIn.Text = GetText("SerialNo") + GetInternalLightSerialIn(0)
            End If

            '外部ライトモデル
            str2 = GetOutsideLightTypeName(0)
            If str2 = "" Then
                LightTypeOut.Text = GetText("OutLightNotConnect")
            Else
                LightTypeOut.Text = str2
            End If

            'レンズモデル
            str3 = UnitDataS("lensModelInfo" & iCameraNo)
            ' Lens info is comma-separated with the model in field 0 and the serial in field 2; a
            ' value of M,x,S shows M and the serial caption followed by S. An empty model field
            ' shows the not-connected text, and an empty value leaves the labels as they were.
            If str3 <> "" Then
                Dim str() As String = str3.Split(",".ToCharArray)

                If str(0) = "" Then 'レンズ未選択の場合
                    FocusTitel.Visible = True
                    FocusType.Visible = False
                    FocusSerial.Visible = False
                    FocusNonCont.Visible = True
                    FocusNonCont.Text = GetText("NotConectLens")
                Else
                    FocusType.Text = str(0)
                    FocusNonCont.Visible = False
                    FocusSerial.Text = GetText("SerialNo") + str(2)
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' カメラ機種情報取得
    ''' </summary>
    ''' <param name="cameraNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCameraModel(ByVal cameraNo As Integer) As String
        ' Returns field 0 of the CameraModel entry for the given number, so A,B gives A; an empty
        ' entry gives an empty string.
        GetCameraModel = ""
        Try
            Dim str As String = Me.UnitDataS("CameraModel" + cameraNo.ToString)
            If str <> "" Then
                GetCameraModel = str.Split(",".ToCharArray)(0)
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' カメラシリアル情報取得
    ''' </summary>
    ''' <param name="cameraNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCameraSerial(ByVal cameraNo As Integer) As String
        ' Returns field 1 of the same entry, so A,B gives B; a value with one field raises an
        ' index error that is caught, leaving the empty string.
        GetCameraSerial = ""
        Try
            Dim str As String = Me.UnitDataS("CameraModel" + cameraNo.ToString)
            If str <> "" Then
                GetCameraSerial = str.Split(",".ToCharArray)(1)
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' 外部照明機種設定
    ''' </summary>
    ''' <param name="cameraNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetOutsideLightTypeName(ByVal cameraNo As Integer) As String
        ' The _light entry holds the name in field 0 and a use flag in field 1; L,1 returns L,
        ' while L,0 returns an empty string because a flag of 0 means the light is not used.
        GetOutsideLightTypeName = ""
        Try
            Dim str As String = Me.UnitDataS("_light" + cameraNo.ToString)
            If str <> "" Then
                Dim list() As String = str.Split(",".ToCharArray)
                If list(1) <> "0" Then 'ライトを使用していない場合、return空白
                    GetOutsideLightTypeName = list(0)
                End If
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' 内部照明機種設定
    ''' </summary>
    ''' <param name="cameraNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetInternalLightTypeName(ByVal cameraNo As Integer) As String
        ' Returns field 0 of the internal light entry; InitControl treats an empty result as no
        ' light connected.
        GetInternalLightTypeName = ""
        Try
            Dim str As String = Me.UnitDataS("internalLightModelInfo" + cameraNo.ToString)
            If str <> "" Then
                GetInternalLightTypeName = str.Split(",".ToCharArray)(0)
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' 内部照明シリアル設定
    ''' </summary>
    ''' <param name="cameraNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetInternalLightSerialIn(ByVal cameraNo As Integer) As String
        ' Returns field 2 of the internal light entry; a value with fewer than three fields gives
        ' an empty string through the caught index error.
        GetInternalLightSerialIn = ""
        Try
            Dim str As String = Me.UnitDataS("internalLightModelInfo" + cameraNo.ToString)
            If str <> "" Then
                GetInternalLightSerialIn = str.Split(",".ToCharArray)(2)
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Applies stored white balance limits to the red, green and blue sliders, overriding the
    ''' defaults set just before the call.
    ''' </summary>
    Private Sub setWhiteBalanceLimit()
        ''ホワイトバランスリミットセット
        Dim stts As String = ""

        ' The stored value holds three slash-separated groups, red, green and blue, each with the
        ' fields measurement, min, max and an optional step.
        GetUnitData(unitNo, "_whiteBalance", stts)
        If stts <> "" Then
            Dim vals() As String
            ' The measured value is written to the sliders only when the camera type reported by
            ' the system is 0 or more; min and max are always applied.
            Dim bManu As Boolean = (GetSystemInfo(SystemInfoKind.CameraType) >= 0)
            Dim vals1() As String = stts.Split("/".ToCharArray)
            vals = vals1(0).Split(",".ToCharArray)
            ' Numbers are parsed with the culture ci, so the decimal separator must match it; for
            ' red 1.2,0.5,4.0,0.01 this gives min 0.5, max 4.0, step 0.01 and, when allowed,
            ' measurement 1.2.
            sldRed.MinValue = Double.Parse(vals(1), ci)
            sldRed.MaxValue = Double.Parse(vals(2), ci)
            If bManu Then
                sldRed.Measurement = Double.Parse(vals(0), ci)
            End If
            ' UBound equals 3 only when a group has exactly four fields, so the step is set only
            ' when the fourth field is present.
            If UBound(vals) = 3 Then
                sldRed.SmallChange = Double.Parse(vals(3), ci)
            End If
            vals = vals1(1).Split(",".ToCharArray)
            sldGreen.MinValue = Double.Parse(vals(1), ci)
            sldGreen.MaxValue = Double.Parse(vals(2), ci)
            If bManu Then
                sldGreen.Measurement = Double.Parse(vals(0), ci)
            End If
            If UBound(vals) = 3 Then
                sldGreen.SmallChange = Double.Parse(vals(3), ci)
            End If
            vals = vals1(2).Split(",".ToCharArray)
            sldBlue.MinValue = Double.Parse(vals(1), ci)
            sldBlue.MaxValue = Double.Parse(vals(2), ci)
            If bManu Then
                sldBlue.Measurement = Double.Parse(vals(0), ci)
            End If
            If UBound(vals) = 3 Then
                sldBlue.SmallChange = Double.Parse(vals(3), ci)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets existCameraImage by scanning the items before this one, indices 0 to unitNo - 1; with
    ''' unitNo 0 the loop is skipped and the flag stays False.
    ''' </summary>
    Private Sub InitLenz()
        Dim camID As Double
        existCameraImage = False

        'カメライメージを探す
        For i As Integer = 0 To unitNo - 1
            ' The scan stops at the first match, which is either any item identified as
            ' CameraImage or an item of this same kind whose cameraNo equals this unit's camera
            ' number.
            If GetUnitItemIdent(i) = "CameraImage" Then
                existCameraImage = True
                Exit Sub
            ElseIf GetUnitItemIdent(i) = ITEM_NAME Then
                'カメラNOが一致したときだけ有効にする
                GetUnitData(i, "cameraNo", camID)
                If camID = UnitDataN("cameraNo") Then
                    existCameraImage = True
                    Exit Sub
                End If
            End If
        Next

    End Sub

    Private Sub DataSave()
    End Sub

End Class
