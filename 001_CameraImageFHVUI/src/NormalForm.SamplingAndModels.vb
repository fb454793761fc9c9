' Handles the calibration sampling and the camera, light and lens model choices of a
' processing-item settings form. The sampling button runs a sampling through unit data while a
' progress window is shown, then opens a Sampling dialog. On OK it appends the sample and real
' coordinates as a numbered row of lstPointSet. CheckSamplingFase then sets which list buttons are
' enabled from the row count. The constructor stacks five light setting controls at one spot, and
' the light model handler makes exactly one of them visible. Each model combo writes its choice to
' unit data keyed by iCameraNo, reloads the matching control and reports a nonzero error.
Imports FZ_FormBase

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "FH-Vシリーズ追加コントロール"
#End Region

#Region "FH-V固有"
    Public gpointX As Double = 0 '生成中のポイントX座標
    Public gpointY As Double = 0 'アクティブ座標
    Public gActualX As Double = 0
    Public gActualY As Double = 0

    Private Sub btnSampling_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSampling.Click

        ' Captures the selected sampling point number before the sampling read, so that value, not
        ' one read afterwards, is what is stored as operateSamplingNo.
        Dim tmpSelectSamplingPoint As Double

        '処理中表示
        tmpSelectSamplingPoint = UnitDataN("samplingPointNum")
        ' The progress window is shown and refreshed by hand so it paints before the blocking
        ' sampling read that follows.
        Dim pro As New Progress
        pro.Text = GetText("ProgressTitle")
        pro.Label1.Text = GetText("ExecuteSampling")
        pro.Owner = Me
        pro.Show()
        pro.Refresh()

        'コンダクターから検出サンプリング実行
        Dim tmp As Double = UnitDataN("executeSampling")

        'サンプリングデータの登録
        UnitDataN("operateSamplingNo") = tmpSelectSamplingPoint
        ' The progress window is closed before the Sampling dialog opens, so the two are never on
        ' screen together.
        pro.Dispose()

        Dim fm As New Sampling
        fm.Owner = Me
        If fm.ShowDialog = DialogResult.OK Then
            ' Real positions are written to unit data only on OK. The row built below reads them
            ' back from unit data rather than from the dialog.
            UnitDataN("realPositionX") = fm.positionX
            UnitDataN("realPositionY") = fm.positionY

            Dim item As System.Windows.Forms.ListViewItem
            item = New System.Windows.Forms.ListViewItem
            ' Both pairs are formatted with the ja-JP culture in ci, so 12.5 and 30 give
            ' "(12.5,30)" whatever the machine locale is.
            item.SubItems.Add("(" & UnitDataN("samplingPositionX").ToString(ci) & "," & UnitDataN("samplingPositionY").ToString(ci) & ")")
            item.SubItems.Add("(" & UnitDataN("realPositionX").ToString(ci) & "," & UnitDataN("realPositionY").ToString(ci) & ")")
            lstPointSet.Items.Add(item)

            ' The first column holds the zero-based row index. After adding a third point, Count
            ' is 3 and the new row's text becomes "2".
            lstPointSet.Items(lstPointSet.Items.Count - 1).Text = lstPointSet.Items.Count - 1
            lstPointSet.Items(lstPointSet.Items.Count - 1).Selected = True
            lstPointSet.Items(lstPointSet.Items.Count - 1).Focused = True
        Else
            ' On cancel, the sampling just taken is discarded through the deleteSampling key and
            ' no row is added.
            tmp = UnitDataN("deleteSampling")
            lstPointSet.Focus()
        End If
        fm.Dispose()

        ' Runs on both the OK and cancel paths, so the button states always match the current row
        ' count.
        CheckSamplingFase()
        Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub btnRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegion.Click
        ' Moves the figure editor onto TabPage5 and hides the point, calibration and sixth group
        ' panels so only the editor is shown.
        Me.TabPage5.Controls.Add(Me.figSetArea)
        Me.figSetArea.Visible = True
        Me.GroupPanel6.Visible = False
        Me.grpCalib.Visible = False
        Me.grpPointSet.Visible = False
        ' Sets -1 so no sampling point is marked as being operated on while the region is edited.
        UnitDataN("operateSamplingNo") = -1
        figSetArea.DataIdentNum_Figure = 11
        figSetArea.SwitchEditMode()
    End Sub

    ''' <summary>
    ''' Recomputes button states from unit figure data and the list size. It must be called after
    ''' any change to lstPointSet.
    ''' </summary>
    Private Sub CheckSamplingFase()
        Dim actFunction As Integer
        Dim UnitData(6) As Integer
        Call GetUnitFigure(10, actFunction, UnitData)

        ' Sampling can only be enabled when the first returned figure value is above &H10000.
        ' Otherwise it stays disabled whatever the list holds.
        If UnitData(0) > &H10000 Then
            ' Sampling stays enabled while the list has at most eight rows and is disabled from
            ' the ninth row on.
            If Me.lstPointSet.Items.Count >= 9 Then
                Me.btnSampling.Enabled = False  '最大サンプル数:8
            Else
                Me.btnSampling.Enabled = True
            End If
        Else
            Me.btnSampling.Enabled = False
        End If

        ' A calibration needs at least two points, while edit and delete need at least one
        ' selected row to act on.
        If Me.lstPointSet.Items.Count > 1 Then
            Me.btnMakeCalib.Enabled = True
        Else
            Me.btnMakeCalib.Enabled = False
        End If
        If Me.lstPointSet.Items.Count > 0 Then
            Me.btnEdit.Enabled = True
            Me.btnDelete.Enabled = True
        Else
            Me.btnEdit.Enabled = False
            Me.btnDelete.Enabled = False
        End If
    End Sub


#End Region

#Region "FH追加プロパティ"
    Private bInit As Boolean = False
    Private iLenzkind As Integer = 0
    Private iCameraNo As Integer = 0
    Private iSelectCanmeraNo As Integer = 0
    Private iCameraMask As Integer = 0
    Private existCameraImage As Boolean = False
    Private bSelectIndex() As Integer = New Integer(0) {}
    Private lightMode As Integer = 0

    Public Sub New()
        MyBase.New()

        ' この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

#Region "カメラ設定コントロール追加"
        ' The digital camera setting control is created in code and placed on the first tab, not
        ' by the designer.
        ctrlCameraSettingDigital = New CameraImageFHV_Support.CameraSettingControlDigitalFHV
        Me.tcNormal.TabPages(0).Controls.Add(ctrlCameraSettingDigital)
        ctrlCameraSettingDigital.Location = New System.Drawing.Point(13, 20)
#End Region
#Region "照明設定コントロール"
        ' All five light setting controls share location (13, 0) in grppnlImageSetC and so
        ' overlap. Visibility, set by the light model handler, decides which one is seen.
        ctrlLightSettingMDMC = New LightSettingControlFHSupplement.LightSettingControlMDMC
        ctrlLightSettingMDMC.Location = New System.Drawing.Point(13, 0)
        ctrlLightSettingMDMC.Size = New System.Drawing.Size(341, 480)
        Me.grppnlImageSetC.Controls.Add(ctrlLightSettingMDMC)

        ctrlLightSettingTCC1PS = New LightSettingControlFHSupplement.LightSettingControlTCC1PS
        ctrlLightSettingTCC1PS.Location = New System.Drawing.Point(13, 0)
        ctrlLightSettingTCC1PS.Size = New System.Drawing.Size(341, 294)
        Me.grppnlImageSetC.Controls.Add(ctrlLightSettingTCC1PS)

        ctrlLightSettingFH = New CameraImageFHV_Support.LightSettingControlFH
        ctrlLightSettingFH.Location = New System.Drawing.Point(13, 0)
        ctrlLightSettingFH.Size = New System.Drawing.Size(341, 294)
        Me.grppnlImageSetC.Controls.Add(ctrlLightSettingFH)

        ctrlLightSettingLTMFull = New FHV_LightSettingControl.FHV_LightSettingControlLTM_MultiColor
        ctrlLightSettingLTMFull.Location = New System.Drawing.Point(13, 0)
        ctrlLightSettingLTMFull.Size = New System.Drawing.Size(341, 480)
        Me.grppnlImageSetC.Controls.Add(ctrlLightSettingLTMFull)

        ctrlLightSettingLTMSingle = New FHV_LightSettingControl.FHV_LightSettingControlLTM_Single
        ctrlLightSettingLTMSingle.Location = New System.Drawing.Point(13, 0)
        ctrlLightSettingLTMSingle.Size = New System.Drawing.Size(341, 480)
        Me.grppnlImageSetC.Controls.Add(ctrlLightSettingLTMSingle)
#End Region

        ' The lens setting control fills grppnlImageSetF and is reloaded whenever the lens model
        ' changes.
        ctrLensSetting = New FHV_LensSettingControl.FHV_LensSettingControl
        ctrLensSetting.Location = New System.Drawing.Point(2, 0)
        ctrLensSetting.Size = New System.Drawing.Size(362, 560)
        Me.grppnlImageSetF.Controls.Add(ctrLensSetting)

    End Sub

    Friend WithEvents tmrCalibCursor As New System.Windows.Forms.Timer
    Friend WithEvents tmrUpdateZoom As New System.Windows.Forms.Timer

#Region "カメラ単位設定機能追加"
    Private bSetMagnification() As Boolean = New Boolean(0) {}
    Private magnification() As Double = New Double(0) {}
    Private pointOrigin() As System.Drawing.Point = New Point(0) {}
#End Region
    ''' <summary>
    ''' Fixed culture for number text, so the decimal separator is always a period regardless of the
    ''' system locale.
    ''' </summary>
    Private ci As New System.Globalization.CultureInfo("ja-JP")
    ''' <summary>
    ''' Read once when the form is constructed. Later system mode changes are not picked up.
    ''' </summary>
    Friend actMode As Integer = FZ_FormBase.GetSystemInfo(FZ_FormBase.SystemInfoKind.ActMode)
    Private lightTypeName() As String = New String(0) {}

    Private Sub cmbCameraModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraModel.SelectedIndexChanged
        '使用するカメラを設定する
        Dim strCameraModelInfo As String = cmbCameraModel.SelectedItem
        ' The unit data key is suffixed with the current camera number, so camera 2 writes
        ' "cameraModel2". The control is reloaded even when an error code comes back.
        Dim errorNo As Integer = SetUnitData("cameraModel" & CStr(iCameraNo), strCameraModelInfo)
        Me.ctrlCameraSettingDigital.DataLoad(iCameraNo, False)
        If errorNo Then
            FZ_CustomControl.MessageDialog.Show(GetText("ERMessageCmosSelect"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub cmbInternalLightModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInternalLightModel.SelectedIndexChanged
        Dim _lightMode As String = cmbInternalLightModel.SelectedItem

        Dim errorNo As Integer = SetUnitData("internalLightModelInfo" & CStr(iCameraNo), _lightMode)

        ' lightMode is read back after the new model is set. A value of 0 takes the outside light
        ' type name, and any other value takes the internal one.
        lightMode = UnitDataN("lightMode" & iCameraNo.ToString())

        If lightMode = 0 Then
            lightTypeName(iCameraNo) = GetOutsideLightTypeName(iCameraNo)
        Else
            lightTypeName(iCameraNo) = GetInternalLightTypeName(iCameraNo)
        End If

        ' Names must match exactly. Any unlisted name falls to Case Else, where lightMode 1 shows
        ' the single-color control and any other value shows the generic control.
        Select Case lightTypeName(iCameraNo)
            Case "FL-MD90MC", "FL-MD180MC"
                Me.ctrlLightSettingMDMC.Visible = True
                Me.ctrlLightSettingTCC1PS.Visible = False
                Me.ctrlLightSettingFH.Visible = False
                Me.ctrlLightSettingLTMFull.Visible = False
                Me.ctrlLightSettingLTMSingle.Visible = False

                Me.ctrlLightSettingMDMC.DataLoad(iCameraNo, False)
            Case "FL-TCC1PS"
                Me.ctrlLightSettingMDMC.Visible = False
                Me.ctrlLightSettingTCC1PS.Visible = True
                Me.ctrlLightSettingFH.Visible = False
                Me.ctrlLightSettingLTMFull.Visible = False
                Me.ctrlLightSettingLTMSingle.Visible = False

                Me.ctrlLightSettingTCC1PS.DataLoad(iCameraNo, False)
            Case "FHV-LTM-R", "FHV-LTM-W", "FHV-LTM-IR"
                Me.ctrlLightSettingMDMC.Visible = False
                Me.ctrlLightSettingTCC1PS.Visible = False
                Me.ctrlLightSettingFH.Visible = False
                Me.ctrlLightSettingLTMFull.Visible = False
                Me.ctrlLightSettingLTMSingle.Visible = True

                Me.ctrlLightSettingLTMSingle.DataLoad(iCameraNo, False)
            Case "FHV-LTM-MC"
                Me.ctrlLightSettingMDMC.Visible = False
                Me.ctrlLightSettingTCC1PS.Visible = False
                Me.ctrlLightSettingFH.Visible = False
                Me.ctrlLightSettingLTMFull.Visible = True
                Me.ctrlLightSettingLTMSingle.Visible = False

                Me.ctrlLightSettingLTMFull.DataLoad(iCameraNo, False)
            Case Else
                If Me.lightMode = 1 Then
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

        ' The error message comes after the controls are switched, so the display changes even
        ' when setting the model returned an error.
        If errorNo Then
            FZ_CustomControl.MessageDialog.Show(GetText("ERMessageInternalLightSelect"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub cmbLensModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLensModel.SelectedIndexChanged
        Dim lensZoomType As String = cmbLensModel.SelectedItem
        ' A nonzero errorNo still lets the lens control reload below before the message is shown.
        Dim errorNo As Integer = SetUnitData("lensModelInfo" & CStr(iCameraNo), lensZoomType)
        '機種設定の変更をレイアウトへ反映
        Me.ctrLensSetting.DataLoad(iCameraNo)
        If errorNo Then
            FZ_CustomControl.MessageDialog.Show(GetText("ERMessageLensSelect"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub


#End Region

#Region "パラメータ登録処理制限"
    ''' <summary>
    ''' Returns True only when Ident equals one whole entry of the semicolon-separated editableData
    ''' text for this unit. Matching is exact and case-sensitive, so "gain" does not match "gainA".
    ''' </summary>
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        Dim dataText As String = ""
        FZ_FormBase.GetUnitData(unitNo, "editableData", dataText)
        Dim itemEditable() As String = dataText.Split(";")
        If itemEditable.Contains(Ident) Then
            Return True
        End If
        Return False
    End Function
#End Region
    Private focus_set As Double = -1, ailis_set As Double = -1, zoom_set As Double = -1
End Class
