' Sets up and runs the settings dialog for a GigE camera image unit. On load it sizes the
' per-camera zoom arrays, fills localized captions and the camera list, and then pushes stored
' unit data into the controls. It refreshes those controls again when the selected camera changes
' or when target data is updated. Unit data is the shared store, read and written through
' get_UnitDataN, get_UnitDataS and set_UnitDataN, and per-camera zoom state is saved for the
' previous camera and restored for the new one on each camera change. Most handlers do nothing
' until bInit is set at the end of loading.
Imports FZ_FormBase
Imports FZ_CustomControl
Imports CameraImageSupport

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　イベントハンドラ　(画面初期化処理)
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub NormalForm_Load(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only OutOfMemoryException is caught here; it is reported and the application exits,
        ' while any other exception propagates out of the Load handler.
        Try
            Dim i As Integer
            Dim initialSampling As Double

            '画像表示倍率の初期化に使用	

            imgMain.magnification = -1
            imgMain.unitNo = unitNo

            ' The stored camera number is read first because the array sizing below and the camera
            ' list built in InitControl both depend on it.
            iSelectCanmeraNo = get_UnitDataN("cameraNo")    'ユニットデータを読み込む

            imgMain.throughDisp = True      'Run時の画像表示停止を行わない

            ' When the stored camera number is at or beyond the GigE limit, one extra slot is
            ' reserved and overCameraNo keeps that number so InitControl can append it to the
            ' list. Example: with a limit of 4 and a stored number of 6, 3 < 6, so maxCameraCount
            ' becomes 5 and overCameraNo 6; with a stored number of 2, maxCameraCount stays 4 and
            ' overCameraNo is 0.
            If GetGigECameraMaxCount - 1 < iSelectCanmeraNo Then
                maxCameraCount = GetGigECameraMaxCount + 1
                overCameraNo = iSelectCanmeraNo
            Else
                maxCameraCount = GetGigECameraMaxCount
                overCameraNo = 0
            End If

            ' The three zoom arrays get one entry per list position, indexes 0 to maxCameraCount -
            ' 1. SelectedCameraChanged and SaveCurrentZoomParam index them by combo position, not
            ' by camera number.
            ReDim Preserve bSetMagnification(maxCameraCount - 1)
            ReDim Preserve magnification(maxCameraCount - 1)
            ReDim Preserve pointOrigin(maxCameraCount - 1)

            ' InitControl must follow the sizing above because it reads overCameraNo, and
            ' selecting a camera there already raises cmbCameraNo_SelectedIndexChanged, which
            ' works on these arrays.
            InitControl()

            ' prevCameraNo holds the list position of the selected camera, so the first camera
            ' change saves zoom state under the right slot.
            prevCameraNo = cmbCameraNo.SelectedIndex
            UpdateParamRange()

            'タブの共通ボタンを関連づける
            tsbNormal.TabControl = tcNormal

            '表示器へのデータ転送	
            DataLoad()

            'サンプリング数の初期化
            initialSampling = get_UnitDataN("SetupSampling")

            ' Every zoom slot is cleared after loading, so the first visit to each camera after
            ' opening fits the image to the window instead of reusing a saved zoom.
            For i = 0 To (maxCameraCount - 1)
                bSetMagnification(i) = False
            Next

            ' bInit is set last; until then the OK, Cancel, Help, tab, figure-edit and mode
            ' handlers that check it return at once.
            bInit = True

        Catch ex As OutOfMemoryException
            ' The inner Try keeps a failure while reporting or exiting from escaping the Load
            ' handler.
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Application.Exit()
            Catch ex2 As Exception

            End Try

        End Try
    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　イベントハンドラ　(OKボタンクリック時)
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub btnOK_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles btnOK.Click
        ' Nothing is saved or closed before loading has finished. DataSave runs before the dialog
        ' result is set, and the line profile display is hidden before closing.
        If Not bInit Then Exit Sub

        DataSave()	        'ユニットデータに書き込む
        Dim sampling As Double
        sampling = get_UnitDataN("initialSampling")

        Call lbcLineBright.VisibleChanged(False)

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　イベントハンドラ　(キャンセルボタンクリック時)
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub btnCancel_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel closes without calling DataSave. Values that other handlers already wrote to unit
        ' data, such as the camera number, are not restored here.
        If Not bInit Then Exit Sub
        Dim sampling As Double
        sampling = get_UnitDataN("initialSampling")

        Call lbcLineBright.VisibleChanged(False)

        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　イベントハンドラ　(Helpボタンクリック時)
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub btnHelp_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Help opens the file named by HELPFILE, and only after loading.
        If Not bInit Then Exit Sub
        ShowHelp(HELPFILE)
    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　イベントハンドラ　(TABコントロールのTAB選択変更時)
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, _
                                              ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim intSel As Integer

        If Not bInit Then Exit Sub

        ' Switching tabs discards collected calibration points, both in the list and in unit data,
        ' by setting samplingPointNum to 0.
        lstPointSet.Items.Clear()
        set_UnitDataN("samplingPointNum", 0)

        intSel = tcNormal.SelectedIndex
        '共通ボタン,画面を選択されている新しいTABに追加
        tcNormal.TabPages(intSel).Controls.Add(btnOK)
        tcNormal.TabPages(intSel).Controls.Add(btnCancel)
        tcNormal.TabPages(intSel).Controls.Add(btnHelp)
        ' Controls.Add moves a control away from its current parent. The shared buttons, the image
        ' window and its tool strip therefore appear only on the selected page.
        tcNormal.TabPages(intSel).Controls.Add(imgMain)
        tcNormal.TabPages(intSel).Controls.Add(imgMainToolStrip)

        ' Button positions are set again after each move so the buttons sit at the same place on
        ' every page.
        btnHelp.Location = New System.Drawing.Point(3, 658)
        btnOK.Location = New System.Drawing.Point(201, 658)
        btnCancel.Location = New System.Drawing.Point(287, 658)

        ' On tab index 1 in point mode the cursor timer ticks every 100 ms; on any other tab or
        ' mode it stops.
        If intSel = 1 And rdoPoint.Checked Then
            tmrCalibCursor.Interval = 100
            tmrCalibCursor.Enabled = True
        Else
            tmrCalibCursor.Enabled = False
        End If

        ' operateSamplingNo is 0 only on tab index 1 with sampling mode checked, and -1 in every
        ' other case.
        If intSel = 1 Then
            If rdoSampling.Checked Then
                set_UnitDataN("operateSamplingNo", 0)
            Else
                set_UnitDataN("operateSamplingNo", -1)
            End If
        Else
            set_UnitDataN("operateSamplingNo", -1)
        End If

        ' The line profile display is shown only on tab index 0.
        If intSel = 0 Then
            Call lbcLineBright.VisibleChanged(True)
        Else
            Call lbcLineBright.VisibleChanged(False)
        End If

    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　TABコントロールに貼られた部品を初期化する
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub InitControl()
        ' An exception stops the remaining setup steps and is ignored, leaving the controls after
        ' that point as they were.
        Try

            'ラインプロファイル関連初期化
            lbcLineBright.InitControl(Me, imgMain)

            'TabPageのテキスト設定
            TabMenu5.Text = GetText("SelectCamera")
            TabPage1.Text = GetText("CameraSet")
            TabPage5.Text = GetText("Calibration")

            'ボタン設定
            btnOK.Text = GetText("OK")
            btnCancel.Text = GetText("Cancel")
            btnHelp.Text = GetText("Help")

            '----------------------------------------------------------------------
            '       選択グループの初期化
            '----------------------------------------------------------------------
            grpSelectSet.TitleText = GetText("SelectSet")
            lblCameraNo.Text = GetText("CameraNo")

            '----------------------------------------------------------------------
            '       カメラ設定TAB
            '----------------------------------------------------------------------
            'カメラ撮像条件グループ初期化
            grpCameraSetting.Text = GetText("CameraCondSetting")
            lblShutterSpeedTitle.Text = GetText("Shutterspeed")
            lblCameraGainTitle.Text = GetText("CameraGain")
            chkReverseX.Text = GetText("ReverseX")

            '部分設定グループの初期化
            grpPartial.Text = GetText("PartialSet")
            lblPartialStart.Text = GetText("Down")
            lblPartialEnd.Text = GetText("Up")

            'ホワイトバランスグループの初期化
            grpWhiteBalance.Text = GetText("WhitebalanceSet")
            btnAutoWhiteBalance.Text = GetText("AutoSet")

            'ビニング設定グループの初期化
            grpFrameField.Text = GetText("BinningSetting")
            rdoBinnning1.Text = GetText("Binning1Line")
            rdoBinning2.Text = GetText("Binning2Line")

            '------------------------------------------------
            '       追加パラメータ設定TAB
            '------------------------------------------------
            TabPage2.Text = GetText("AdditionalParam")
            grp_AddParam.TitleText = GetText("AdditionalParamList")
            btnEditAddParam.Text = GetText("btnEditAddParam")
            grpFeatureParam.TitleText = GetText("GetFeatureParam")
            lblFeatureTarget.Text = GetText("FeatureSettingTarget")
            lblFeatureParam.Text = GetText("FeatureParameter")
            lblFeatureCurrentParam.Text = GetText("FeatureCurrentParam")
            btnGetFeatureParam.Text = GetText("btnGetFeatureParam")
            lblGetFeatureError.Text = GetText("SetFeatureError")
            btnEditCancel.Text = GetText("btnEditCancel")
            chkStopInput.Text = GetText("chkStopInput")

            '----------------------------------------------------------------------
            'カメラNo選択コンボボックス初期設定
            '----------------------------------------------------------------------
            With cmbCameraNo
                ' The camera list holds one entry per GigE slot, numbered 0 to the limit minus 1,
                ' plus one entry for an out-of-range stored number. Example: a limit of 4 and a
                ' stored number of 6 give entries numbered 0 to 3 and 6, five in all, matching
                ' maxCameraCount.
                Dim l As List(Of clsCameraNo)

                l = New List(Of clsCameraNo)
                For i As Integer = 0 To GetGigECameraMaxCount - 1
                    l.Add(New clsCameraNo(i, GetText("Camera") & i))
                Next
                ' overCameraNo is 0 when the stored number is within range, so no extra entry is
                ' added then.
                If 0 < overCameraNo Then
                    l.Add(New clsCameraNo(overCameraNo, GetText("Camera") & overCameraNo))
                End If

                ' ValueMember "No" makes SelectedValue the camera number. Assigning it fires
                ' SelectedIndexChanged, which writes cameraNo back to unit data. Assigning
                ' DataSource already selects the first camera that way and overwrites
                ' iSelectCanmeraNo, so the saved number is kept aside first.
                Dim savedCameraNo As Integer = iSelectCanmeraNo
                .ValueMember = "No"
                .DisplayMember = "Name"
                .DataSource = l
                .SelectedValue = savedCameraNo
            End With

            '----------------------------------------------------------------------
            '座標取得設定
            '----------------------------------------------------------------------
            GroupPanel6.TitleText = GetText("calibappointMethod")
            rdoPoint.Text = GetText("PointAppointment")
            rdoVal.Text = GetText("ValueAppointment")

            ' The point list shows three columns (number, point and actual value) with fixed pixel
            ' widths and whole-row selection.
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

            '----------------------------------------------------------------------
            '補正パラメータ設定グループの初期化
            '----------------------------------------------------------------------
            grpCalib.TitleText = GetText("CalibParam")
            LabelEx1.Text = GetText("Sight")
            lblPoint.Text = GetText("Coordinate")
            lblOriginPoint.Text = GetText("Origin")
            lblBai.Text = GetText("Magnification")

            ' Items are added between BeginUpdate and EndUpdate, and assigning Text then selects
            ' the matching item as the default.
            With cmbPoint
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("Righthand"))
                .Items.Add(GetText("Lefthand"))
                .EndUpdate()
                .Text = GetText("Lefthand")
            End With

            With cmbOriginPoint
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("Upperleft"))
                .Items.Add(GetText("Lowerleft"))
                .Items.Add(GetText("Center"))
                .EndUpdate()
                .Text = GetText("Upperleft")
            End With

            With cmbUnitSelect
                .Items.Clear()
                .BeginUpdate()
                ' Unit items are literal strings rather than localized captions, and mm is the
                ' default.
                .Items.Add("μm")
                .Items.Add("mm")
                .Items.Add("cm")
                .Items.Add("m")
                .EndUpdate()
                .Text = "mm"
            End With


            ' The unit selector stays hidden and calibration creation starts disabled;
            ' rdoPoint_CheckedChanged later enables creation with two or more points, or in value
            ' mode.
            cmbUnitSelect.Visible = False
            btnMakeCalib.Enabled = False

            'Style初期化
            cmbCameraNo.DropDownStyle = ComboBoxStyle.DropDownList
            cmbOriginPoint.DropDownStyle = ComboBoxStyle.DropDownList
            cmbPoint.DropDownStyle = ComboBoxStyle.DropDownList
            cmbUnitSelect.DropDownStyle = ComboBoxStyle.DropDownList

        Catch ex As Exception

        End Try

    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　書き込み処理　(ユニットデータへの書き込み)
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub DataSave()

    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　表示器へのデータ転送
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub DataLoad()
        ' Any exception while loading is ignored, leaving the controls after the failing step
        ' unchanged.
        Try
            'ラインプロファイル関連データロード
            Call lbcLineBright.DataLoad(iSelectCanmeraNo)

            ' Point mode is forced on open. Because bInit is still False, rdoPoint_CheckedChanged
            ' returns at once, so the visibility settings below repeat part of what that handler
            ' does for point mode.
            rdoPoint.Checked = True         '座標取得初期設定は、座標での取得に変更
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

            Call UpdateCalibPara()

            Dim buf() As String
            ' whiteBalance is stored as three comma-separated numbers in red, green, blue order
            ' and parsed with the culture in ci; any other number of parts leaves the sliders
            ' unchanged. Example: "120,100,150" sets R to 120, G to 100 and B to 150.
            buf = get_UnitDataS("whiteBalance").Split(",".ToCharArray)
            If buf.Length = 3 Then
                sldWhiteBalanceR.Measurement = Double.Parse(buf(0), ci)
                sldWhiteBalanceG.Measurement = Double.Parse(buf(1), ci)
                sldWhiteBalanceB.Measurement = Double.Parse(buf(2), ci)
            End If
            '部分設定
            LoadPartial()

        Catch ex As Exception

        End Try

    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　接続中カメラのＮＯ取得
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Public Overrides Function UpdateTargetData() As Integer

        ' This selects the stored camera by its number, as InitControl does, so a number beyond
        ' the GigE camera limit finds the extra entry appended after the regular cameras.
        cmbCameraNo.SelectedValue = CInt(get_UnitDataN("cameraNo"))

        ' After the camera is selected, partial settings, white balance and calibration parameters
        ' are reloaded from unit data, as DataLoad and the camera change handler also do.
        LoadPartial()
        Dim buf() As String
        buf = get_UnitDataS("whiteBalance").Split(",".ToCharArray)
        If buf.Length = 3 Then
            sldWhiteBalanceR.Measurement = Double.Parse(buf(0), ci)
            sldWhiteBalanceG.Measurement = Double.Parse(buf(1), ci)
            sldWhiteBalanceB.Measurement = Double.Parse(buf(2), ci)
        End If

        Call UpdateCalibPara()

        ' Additional parameters are refreshed only while bAddParamEditMode is False, so the editor
        ' is left alone during editing.
        If bAddParamEditMode = False Then
            GetAdditionalParam()
        End If

    End Function

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　指定した項目が設定可能項目かどうかを取得する
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        ' editableData is a semicolon-separated list of identifiers. The match is against whole
        ' entries and is case-sensitive, so "Gain" matches neither "gain" nor "Gain ".
        Dim strBuffer As String = ""
        GetUnitData(unitNo, "editableData", strBuffer)

        Dim strEditbleParam() As String
        strEditbleParam = strBuffer.Split(";"c)
        If strEditbleParam.Contains(Ident) = True Then
            Return True
        Else
            Return False
        End If
    End Function

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　イベントハンドラ(カメラ選択 変更時)
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub cmbCameraNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraNo.SelectedIndexChanged
        ' The selected value is the camera number, not the list position, so the extra entry
        ' stores the out-of-range number itself. It is read back into iSelectCanmeraNo before the
        ' rest of the refresh.
        set_UnitDataN("cameraNo", CInt(cmbCameraNo.SelectedValue))
        iSelectCanmeraNo = get_UnitDataN("cameraNo")
        ' Zoom state is saved under the previous position before SelectedCameraChanged restores or
        ' fits the new one; swapping these steps would store the new camera's view under the old
        ' slot.
        SaveCurrentZoomParam()
        ImageUpdate()           '2010/10/14 add

        SelectedCameraChanged(cmbCameraNo.SelectedIndex) '2010/10/14 chg

        ' Parameter ranges, partial settings and white balance are then reloaded from unit data
        ' for the new camera.
        UpdateParamRange()

        LoadPartial()
        Dim buf() As String
        buf = get_UnitDataS("whiteBalance").Split(",".ToCharArray)
        If buf.Length = 3 Then
            sldWhiteBalanceR.Measurement = Double.Parse(buf(0), ci)
            sldWhiteBalanceG.Measurement = Double.Parse(buf(1), ci)
            sldWhiteBalanceB.Measurement = Double.Parse(buf(2), ci)
        End If

    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　ギガビットカメラの上限数を取得する
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Function GetGigECameraMaxCount() As Integer
        ' The limit is read from system info on each call rather than from a stored value.
        Return FZ_FormBase.GetSystemInfo(FZ_FormBase.SystemInfoKind.GigECameraMax)
    End Function

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　カメラ選択が変更された時の動作
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub SelectedCameraChanged(ByVal afterCameraNo As Integer)
        ' afterCameraNo is a list position; values outside 0 to maxCameraCount - 1, such as -1
        ' when nothing is selected, are ignored and leave prevCameraNo unchanged. The first visit
        ' fits the image and marks the slot, and later visits restore the saved magnification and
        ' origin.
        Select Case afterCameraNo
            Case 0 To maxCameraCount - 1
                If bSetMagnification(afterCameraNo) = False Then  '条件入力時はfalse 取出時はtrue
                    imgMain.SetZoomFit()

                    bSetMagnification(afterCameraNo) = True
                Else
                    imgMain.magnification = magnification(afterCameraNo)
                    imgMain.origin = (pointOrigin(afterCameraNo))
                End If
                prevCameraNo = afterCameraNo
        End Select

    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　倍率と原点を保存
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub SaveCurrentZoomParam()
        ' Saving marks the slot as set, so returning to that camera restores this view instead of
        ' fitting again.
        Select Case prevCameraNo
            Case 0 To maxCameraCount - 1
                magnification(prevCameraNo) = imgMain.magnification
                pointOrigin(prevCameraNo) = imgMain.origin
                bSetMagnification(prevCameraNo) = True
        End Select
    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　イベントハンドラ (図形編集完了時)
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub figSetArea_EditFinished(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' No Handles clause binds this method; figSetArea_ModeChanged calls it when editing leaves
        ' modify mode. It shows the calibration groups again, checks the sampling phase again in
        ' sampling mode, and then sets operateSamplingNo to 0 in every mode.
        If bInit = False Then Exit Sub

        Dim intIdx As Integer

        intIdx = tcNormal.SelectedIndex

        GroupPanel6.Visible = True
        grpCalib.Visible = True
        grpPointSet.Visible = True

        If rdoSampling.Checked Then
            lstPointSet.Focus()
            CheckSamplingFase()
        End If
        set_UnitDataN("operateSamplingNo", 0)
    End Sub

    '領域取り消し
    Private Sub figSetArea_FigureCanceled(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles figSetArea.FigureCanceled
    End Sub

    Private Sub figSetArea_FigureChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles figSetArea.FigureChanged
        Dim figControl As FigureSetControl

        ' Only figure ident 10 is checked. The control is passed ByRef through a local variable
        ' and assigned back afterwards.
        If (figSetArea.DataIdentNum_Figure = 10) Then
            figControl = figSetArea
            Call CheckFigureRegister(10, figControl, GetText("FailedRegisterModel"))
            figSetArea = figControl
        End If
    End Sub

    '******************************************************************************
    '機能：　図形編集の動作モード変更通知イベントハンドラ
    'arg1: (IN) 呼び出し元オブジェクト
    'arg2: (IN) イベント引数
    '戻値：  なし
    '******************************************************************************
    Private Sub figSetArea_ModeChanged(ByVal sender As System.Object, _
    ByVal e As FigEditModeEventArgs) Handles figSetArea.ModeChanged
        ' In modify mode throughDisp is turned off and the figure editor draws on imgMain. Leaving
        ' modify mode finishes the edit, writes cameraNo back with its own value, turns
        ' throughDisp on again and detaches the image window.
        If e.Mode = FigEditMode.Modify Then
            imgMain.throughDisp = False
            figSetArea.ImageWindow = imgMain
            imgMain.Refresh()
        Else
            Call figSetArea_EditFinished(sender, e)
            set_UnitDataN("cameraNo", get_UnitDataN("cameraNo"))

            imgMain.throughDisp = True
            figSetArea.ImageWindow = Nothing
        End If
    End Sub

    '全画像のモデル登録未実施の場合エラーとする Start -----
    Private Sub CheckFigureRegister(ByVal figureNo As Integer, ByRef figsetTarget As FigureSetControl, ByVal message As String)
        Dim bResult As Boolean
        Dim setFigureData(0) As Integer
        Dim figureData() As Integer
        Dim nFigureKind As Integer

        ' The editor's figure is compared with the figure stored for figureNo in unit data. The
        ' low 16 bits of element 0 hold the point count, and the counts must match first.
        figsetTarget.GetFigureData(setFigureData)
        ReDim figureData(0)

        GetUnitFigure(figureNo, nFigureKind, figureData)

        bResult = True
        Dim setPointNum As Integer = setFigureData(0) And &HFFFF
        Dim dlgPointNum As Integer = figureData(0) And &HFFFF

        If setPointNum = dlgPointNum Then
            ' Next, ceiling(count / 4) elements starting at index 0 are compared. Example: a count
            ' of 6 compares elements 0 and 1.
            For i As Integer = 0 To Math.Ceiling(dlgPointNum / 4) - 1
                If setFigureData(i) <> figureData(i) Then
                    bResult = False
                    Exit For
                End If
            Next
        Else
            bResult = False
        End If

        ' On any difference the editor is reset to the stored kind and data and a message is
        ' shown, so the edited figure does not remain in the editor.
        If Not (bResult) Then
            figsetTarget.FigureKind = nFigureKind
            figsetTarget.SetFigureData(figureData)

            MessageDialog.Show(message, GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

    End Sub
    '全画像のモデル登録未実施の場合エラーとする End -------

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '　イベントハンドラ (項目変更時)
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub rdoPoint_CheckedChanged(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles rdoVal.CheckedChanged, _
                                                                             rdoPoint.CheckedChanged, _
                                                                             rdoSampling.CheckedChanged

        ' Changing the mode discards collected points, both in the list and in unit data, before
        ' the controls for the new mode are shown.
        If Not bInit Then Exit Sub

        lstPointSet.Items.Clear()       'リストボックスクリア
        set_UnitDataN("samplingPointNum", 0)

        ' Point mode shows the list and starts the 100 ms cursor timer, and value mode shows the
        ' sight, origin and magnification inputs. The remaining case, sampling, shows the model,
        ' region and sampling buttons. operateSamplingNo becomes -1 for point and value and 0 for
        ' sampling.
        If rdoPoint.Checked Then        '座標
            grpPointSet.TitleText = GetText("PointAppointment")
            lblPintMemo.Visible = True
            btnDelete.Visible = True
            btnEdit.Visible = True
            lstPointSet.Visible = True
            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False
            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False
            btnModel.Visible = False
            btnRegion.Visible = False
            btnSampling.Visible = False

            '2012.12.22
            If lstPointSet.Items.Count < 2 Then
                btnMakeCalib.Enabled = False
            Else
                btnMakeCalib.Enabled = True
            End If
            ' The list was cleared above, so Items.Count is 0 here, and calibration, edit and
            ' delete start disabled in point mode.
            If lstPointSet.Items.Count > 0 Then
                btnEdit.Enabled = True
                btnDelete.Enabled = True
            Else
                btnEdit.Enabled = False
                btnDelete.Enabled = False
            End If

            tmrCalibCursor.Interval = 100
            tmrCalibCursor.Enabled = True

            set_UnitDataN("operateSamplingNo", -1)

        ElseIf rdoVal.Checked Then     '値

            grpPointSet.TitleText = GetText("ValueAppointment")
            lblPintMemo.Visible = False
            btnDelete.Visible = False
            btnEdit.Visible = False
            lstPointSet.Visible = False
            lblPoint.Visible = True
            lblOriginPoint.Visible = True
            lblBai.Visible = True
            cmbPoint.Visible = True
            cmbOriginPoint.Visible = True
            numBai.Visible = True
            btnModel.Visible = False
            btnRegion.Visible = False
            btnSampling.Visible = False
            ' Value mode needs no collected points, so calibration creation is enabled at once.
            btnMakeCalib.Enabled = True
            tmrCalibCursor.Enabled = False

            set_UnitDataN("operateSamplingNo", -1)

        Else
            grpPointSet.TitleText = GetText("Sampling")
            lblPintMemo.Visible = False
            btnDelete.Visible = True
            btnEdit.Visible = True
            lstPointSet.Visible = True
            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False
            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False
            btnModel.Visible = True
            btnRegion.Visible = True
            btnSampling.Visible = True

            '2012.12.22
            Call CheckSamplingFase()
            ' Sampling mode checks the sampling phase again and stops the cursor timer.
            tmrCalibCursor.Enabled = False

            set_UnitDataN("operateSamplingNo", 0)

        End If
    End Sub


End Class
