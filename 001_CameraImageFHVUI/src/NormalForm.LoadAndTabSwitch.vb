' Handles the settings form's startup, closing and switching between its two tab controls. Load
' reads and then resets the camera number, shows gain controls for qualifying cameras, links the
' tab strips, loads data and records the lens and light model strings, setting bInit last. Closing
' saves on OK; on cancel in run mode (actMode < 0) it writes the recorded lens and light models
' back. The tab handlers move the shared help button, image view and its tool strip onto the
' visible page, then start or stop timers by page index.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '------------------------------------------------
    'Constants
    '------------------------------------------------
#Region "   メンバーフィールド等"

#End Region

#Region "   Public メソッドorファンクション "
#End Region

#Region "   Private メソッドorファンクション "

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            '   起動時　Immediate Mode 設定
            imgMain.magnification = -1
            imgMain.unitNo = unitNo

            ' A cameraNo value that cannot be converted is ignored, leaving iSelectCanmeraNo
            ' unchanged.
            Try
                iSelectCanmeraNo = CInt(UnitDataN("cameraNo"))
            Catch ex As Exception

            End Try
            ' cameraNo is forced to 0 after being read, so later lookups such as
            ' bSelectIndex(CInt(UnitDataN("cameraNo"))) use entry 0.
            UnitDataN("cameraNo") = 0

            imgMain.throughDisp = True

            prevCameraNo = 0

            'ゲインつきカメラならば、ゲイン設定のコントロール類を表示する
            If CameraImageFHV_Support.Common.isSqCamera(iCameraNo) Then
                ' The box is unchecked just before it is tested, so the Else branch runs and gain
                ' setting always starts disabled.
                ckGainSetting.CheckState = CheckState.Unchecked
                ckGainSetting.Visible = True
                If ckGainSetting.CheckState = CheckState.Checked Then
                    ctrlCameraSettingDigital.EnableGainSetting(True)
                Else
                    ctrlCameraSettingDigital.EnableGainSetting(False)
                End If
                lblGainWarnMsg.Visible = True
            End If

            InitControl()

            tsbNormal.TabControl = tcNormal
            tsbTop.TabControl = tabTop

            DataLoad()

            ' These are read after DataLoad, and form_Closing restores them on cancel.
            _prelensType = UnitDataS("lensModelInfo" & iCameraNo)
            _prelightType = UnitDataS("internalLightModelInfo" & iCameraNo)

            Dim tmp As Double = UnitDataN("SetupSampling")
            ' Only index 0 is reset, which matches cameraNo being forced to 0 above.
            For index As Integer = 0 To 0
                bSelectIndex(index) = 0
                bSetMagnification(index) = False
            Next

            Call ChangeTabDispay()
            ' Set last, so the tcNormal handler and the help button ignore events raised before
            ' loading has finished.
            bInit = True

        Catch oom As OutOfMemoryException
            ' Only out-of-memory is caught here: it is reported and the application exits.
            Try
                'メモリ不足の場合 アプリケーションを終了する
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(oom, True)
                System.Windows.Forms.Application.Exit()
            Catch exTmp As Exception
                'ここに到達する可能性が非常に少ないので Catch内は何もしない
            End Try
        End Try

    End Sub

    Private Sub form_Closing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing

        Dim lensTypename As String

        If System.Windows.Forms.DialogResult.OK = Me.DialogResult Then              'OKボタン終了

            '初期化済でなかったら戻る
            If Not bInit Then Exit Sub

            'データ保存
            DataSave()

            Dim tmp As Double = UnitDataN("initialSampling")

            '画面表示のクリア
            lbcLineBright.VisibleChanged(False)

            'dialogResultの設定
            Me.DialogResult = DialogResult.OK

            'ここで画像更新
            FZ_FormBase.FZ_FormBase.ImageUpdate()

        Else                                                                        '取り消しボタン終了

            Dim tmp As Double = UnitDataN("initialSampling")

            ' Only the first comma-separated field goes back into the combo box, e.g. a saved
            ' "A,B" shows "A". The item it selects is written back only in run mode and only when
            ' it is not empty.
            Dim param() As String = Split(_prelensType, ",")
            'cmbLensModelにパラメータの値をセットする
            cmbLensModel.Text = param(0)
            cmbLensModel.Refresh()

            lensTypename = cmbLensModel.SelectedItem
            '実行モードでは、データを元にもどす
            If actMode < 0 And lensTypename <> "" Then
                SetUnitData("lensModelInfo" & iCameraNo, lensTypename)
            End If

            '実行モードでは、データを元にもどす
            If actMode < 0 And _prelightType <> "" Then
                SetUnitData("internalLightModelInfo" & iCameraNo, _prelightType)
            End If

            '画面表示のクリア
            lbcLineBright.VisibleChanged(False)

            'dialogResultの設定
            Me.DialogResult = DialogResult.Cancel

        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        If Not bInit Then Exit Sub
        FZ_FormBase.FZ_FormBase.ShowHelp(HELPFILE)
    End Sub

    ''' <summary>
    ''' This handler has no bInit check of its own.
    ''' </summary>
    Private Sub tabTop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabTop.SelectedIndexChanged
        Dim selTabIndex As Integer = tabTop.SelectedIndex

        ' The first top page holds tcNormal, so its handler is re-run to move the shared controls
        ' back onto its current page.
        If selTabIndex = 0 Then
            tcNormal_SelectedIndexChanged(Nothing, System.EventArgs.Empty)
        Else

            ' A WinForms control has a single parent, so adding it here removes it from the page
            ' it was on.
            tabTop.TabPages(tabTop.SelectedIndex).Controls.Add(btnHelp)
            tabTop.TabPages(tabTop.SelectedIndex).Controls.Add(imgMain)
            tabTop.TabPages(tabTop.SelectedIndex).Controls.Add(imgMainToolStrip)

            'btnHelpはタブの左下に配置
            btnHelp.Location = New System.Drawing.Point(3, 659)

            ' The zoom state is saved before the display is refreshed for the selected camera.
            Call SaveCurrentZoomParam()
            '表示更新
            SelectedCameraChanged(iSelectCanmeraNo)

            '画面表示のクリア
            lbcLineBright.VisibleChanged(False)

            'カメラ選択用ボタンの表示を最新のカメラモデル一覧に合わせた位置に移動する
            DispCameraSelect()


        End If

    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        '初期化済でなかったら戻る
        If Not bInit Then Exit Sub

        Dim selTabIndex As Integer = tcNormal.SelectedIndex

        tcNormal.TabPages(selTabIndex).Controls.Add(btnHelp)
        tcNormal.TabPages(selTabIndex).Controls.Add(imgMain)
        tcNormal.TabPages(selTabIndex).Controls.Add(imgMainToolStrip)

        btnHelp.Location = New System.Drawing.Point(3, 600)

        ' Remembers the selected page for the current camera entry.
        bSelectIndex(CInt(UnitDataN("cameraNo"))) = selTabIndex

        ' Page 2 polls white balance, and page 3 runs the calibration cursor timer at 100 ms, but
        ' only in point mode.
        If selTabIndex = 2 Then
            UpdateWhiteBalanceState()
            tmrWhiteBalance.Enabled = True
        Else
            tmrWhiteBalance.Enabled = False
        End If

        If selTabIndex = 3 And Me.rdoPoint.Checked = True Then
            Me.tmrCalibCursor.Interval = 100
            Me.tmrCalibCursor.Enabled = True
        Else
            Me.tmrCalibCursor.Enabled = False
        End If

        ' Page 1 runs the zoom timer at 100 ms and shows the line brightness view, which is hidden
        ' on every other page.
        If selTabIndex = 1 Then

            Me.tmrUpdateZoom.Interval = 100
            Me.tmrUpdateZoom.Enabled = True

            'ボタンで画像拡大表示のオンオフ指定中に、タブメニューを押して
            'タブ切り替えが行われるため、以下の処理で対応しておく必要がある
            lbcLineBright.VisibleChanged(True)

        Else
            Me.tmrUpdateZoom.Enabled = False
            'ボタンで画像拡大表示のオンオフ指定中に、タブメニューを押して
            'タブ切り替えが行われるため、以下の処理で対応しておく必要がある
            lbcLineBright.VisibleChanged(False)
        End If

        '切り替えたタブでの各種共通パラメータ読み込み
        Me.DispCommonParam()

        ' operateSamplingNo is 0 only on page 3 with rdoSampling checked, and -1 in every other
        ' case.
        If selTabIndex = 3 Then

            'サンプリング係数をUnitDataに書き込んでおく
            If Me.rdoSampling.Checked = True Then
                UnitDataN("operateSamplingNo") = 0       '設定であればオプションナンバー(0)指定
            Else
                UnitDataN("operateSamplingNo") = -1       '標準であればナンバー（－1）指定
            End If

        Else
            UnitDataN("operateSamplingNo") = -1       '標準は－１
        End If

    End Sub

#End Region

End Class
