' Hosts the camera image settings screen: the constructor reads the machine kind from system info,
' creates the matching camera-settings control, and adds both LTM light controls and the lens
' control. The combo handlers store the chosen camera, light or lens model under a key that ends
' in the camera number. Through display (live view) and the one-shot button are switched together
' by ChangeThroughDisp. CheckSamplingFase sets the sampling, calibration, edit and delete buttons
' from the figure selection and the point list. The public g* fields carry the point and actual
' coordinates that the PointSetting dialog writes back.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '使用設備指定
    Public Enum MachineKind
        ''' <summary>
        ''' The constructor sends every value other than Analog or IEEE1394 to the Digital branch,
        ''' so Digital is also the fallback.
        ''' </summary>
        Digital = 0
        Analog = 1
        IEEE1394 = 2
    End Enum

    ''' <summary>
    ''' These are public so that PointSetting can write the entered point and actual coordinates
    ''' back when OK is pressed.
    ''' </summary>
    Public gpointX As Double = 0
    Public gpointY As Double = 0
    Public gActualX As Double = 0
    Public gActualY As Double = 0
    ''' <summary>
    ''' ChangeThroughDisp calls BeginUpdate/EndUpdate on imgMain only while this is True.
    ''' </summary>
    Dim bInit As Boolean = False

    '設備種類
    Dim iMachineKind As Integer = 0
    'レンズ種類
    Dim iLenzkind As Integer = 0
    '白黒カメラかどうか   True:白黒    False:ｶﾗｰ
    Dim iCameraColor As Integer = 0
    Dim iCameraMask As Integer = 0
    '解像度（分解能）
    Dim iCameraSizeX As Integer = 0
    Dim iCameraSizeY As Integer = 0
    '使用カメラNo
    Dim iCameraNo As Integer = 0
    'カメラ画像の有無
    Dim existCameraImage As Boolean = False
    Friend WithEvents tmrCalibCursor As New System.Windows.Forms.Timer
    Friend WithEvents tmrUpdateZoom As New System.Windows.Forms.Timer
    '拡大率設定フラグ
    Dim bSetMagnification(7) As Boolean
    Dim magnification(7) As Double
    Dim pointOrigin(7) As Point
    Dim lightMode As Integer = 0
    ''' <summary>
    ''' This field initializer runs before the constructor body, so the value is read from system
    ''' info once, when the form is created.
    ''' </summary>
    Friend actMode As Integer = GetSystemInfo(SystemInfoKind.IsAdmin)
    Dim lightTypeName(1) As String

    ''' <summary>
    ''' The constructor creates only the control that matches iMachineKind, so the other two stay
    ''' Nothing and must be checked before use.
    ''' </summary>
    Dim ctrlCameraSettingDigital As CameraImageFHV_Support.CameraSettingControlDigitalFHV = Nothing
    Dim ctrlCameraSettingAnalog As CameraImageSupport.CameraSettingControlAnalog = Nothing
    Dim ctrlCameraSettingIEEE1394 As CameraImageSupport.CameraSettingControlIEEE1394 = Nothing

    Dim _updateFlag As Integer = 0

    Dim ci As New System.Globalization.CultureInfo("ja-JP")
    Dim bIsCameraModelChanging As Boolean = False

    Dim zoom_set As Double = -1
    Dim focus_set As Double = -1
    Dim ailis_set As Double = -1

    Private Sub btnRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegion.Click
        TabPage5.Controls.Add(figSetArea)
        figSetArea.Visible = True

        ' The calibration and point-set groups are hidden so that only the area figure can be
        ' edited while a region is being drawn.
        GroupPanel6.Visible = False
        grpCalib.Visible = False
        grpPointSet.Visible = False

        UnitDataN("operateSamplingNo") = -1                 'サンプリング選択 なし

        figSetArea.DataIdentNum_Figure = 1                  '図形選択 四角

        figSetArea.DeleteDisable = True 'クリック削除無効
        figSetArea.SwitchEditMode()                         '図形登録モードに
    End Sub

    ''' <summary>
    ''' ﾎﾞﾀﾝ制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CheckSamplingFase()
        Dim iFigureKind As Integer
        Dim iDPN(6) As Integer
        ' GetUnitFigure fills iDPN for figure index 0, and a first value above 65536 is treated as
        ' an item being selected.
        GetUnitFigure(0, iFigureKind, iDPN)
        If iDPN(0) > 65536 Then
            '選択項目あり
            If lstPointSet.Items.Count >= 9 Then
                btnSampling.Enabled = False
            Else
                btnSampling.Enabled = True
            End If
        Else
            '選択項目なし
            btnSampling.Enabled = False
        End If
        ' Making a calibration needs at least two points, while editing or deleting needs just
        ' one.
        If lstPointSet.Items.Count > 1 Then
            btnMakeCalib.Enabled = True
        Else
            btnMakeCalib.Enabled = False
        End If
        If lstPointSet.Items.Count > 0 Then

            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Else

            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        iMachineKind = GetSystemInfo(SystemInfoKind.MachineKind)
        Select Case iMachineKind
            Case MachineKind.Analog
                ctrlCameraSettingAnalog = New CameraImageSupport.CameraSettingControlAnalog
                tcNormal2.TabPages(0).Controls.Add(ctrlCameraSettingAnalog)
                ' The analog and IEEE1394 controls sit 5 pixels below grpSelectSet, but the
                ' digital control uses the fixed point (13, 15).
                ctrlCameraSettingAnalog.Location = New Point(grpSelectSet.Left, grpSelectSet.Bottom + 5)
            Case MachineKind.IEEE1394
                ctrlCameraSettingIEEE1394 = New CameraImageSupport.CameraSettingControlIEEE1394
                tcNormal2.TabPages(0).Controls.Add(ctrlCameraSettingIEEE1394)
                ctrlCameraSettingIEEE1394.Location = New Point(grpSelectSet.Left, grpSelectSet.Bottom + 5)

            Case Else '-> Digital
                ctrlCameraSettingDigital = New CameraImageFHV_Support.CameraSettingControlDigitalFHV
                tcNormal2.TabPages(0).Controls.Add(ctrlCameraSettingDigital)
                ctrlCameraSettingDigital.Location = New Point(13, 15)
        End Select

        ' Both LTM light controls are added at the same location and size in grppnlImageSetC, so
        ' they overlap in the same space.
        ctrlLightSettingLTMFull = New FHV_LightSettingControl.FHV_LightSettingControlLTM_MultiColor
        ctrlLightSettingLTMFull.Location = New Point(13, 0)
        ctrlLightSettingLTMFull.Size = New Size(341, 480)
        grppnlImageSetC.Controls.Add(ctrlLightSettingLTMFull)

        ctrlLightSettingLTMSingle = New FHV_LightSettingControl.FHV_LightSettingControlLTM_Single
        ctrlLightSettingLTMSingle.Location = New Point(13, 0)
        ctrlLightSettingLTMSingle.Size = New Size(341, 480)
        grppnlImageSetC.Controls.Add(ctrlLightSettingLTMSingle)

        ctrLensSetting = New FHV_LensSettingControl.FHV_LensSettingControl
        ctrLensSetting.Location = New Point(2, 0)
        ctrLensSetting.Size = New Size(362, 560)
        grppnlImageSetF.Controls.Add(ctrLensSetting)

    End Sub

    Private Sub cmbCameraModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraModel.SelectedIndexChanged
        Dim model As String = CStr(cmbCameraModel.SelectedItem)
        ' For example, iCameraNo 0 gives the key "cameraModel0". A non-zero return shows the
        ' error, and the combo keeps the new selection.
        If SetUnitData("cameraModel" & CStr(iCameraNo), model) <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("ERMessageCmosSelect"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub cmbInternalLightModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInternalLightModel.SelectedIndexChanged
        Dim model As String = CStr(cmbInternalLightModel.SelectedItem)
        If SetUnitData("internalLightModelInfo" & CStr(iCameraNo), model) <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("ERMessageInternalLightSelect"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub cmbLensModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLensModel.SelectedIndexChanged
        Dim model As String = CStr(cmbLensModel.SelectedItem)
        If SetUnitData("lensModelInfo" & CStr(iCameraNo), model) <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("ERMessageLensSelect"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Ident must match a whole entry of the semicolon-separated editableData list. For example,
    ''' with "zoom;focus", "zoom" gives True but "zoo" gives False.
    ''' </summary>
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        Dim editableData As String = ""
        GetUnitData(unitNo, "editableData", editableData)
        If editableData.Split(";"c).Contains(Ident) Then
            isEditableParam = True
        Else
            isEditableParam = False
        End If
    End Function

    Private Sub ChangeThroughDisp(ByVal mode As Boolean)
        ' The display is redrawn only when the mode really changes.
        If imgMain.throughDisp <> mode Then
            If bInit Then
                imgMain.BeginUpdate()
            End If
            imgMain.throughDisp = mode
            imgHistgram.throughDisp = mode
            If bInit Then
                imgMain.EndUpdate()
            End If
            imgMain.Refresh()
            imgHistgram.Refresh()
        End If
        ' The button state is set even when the mode did not change, so calling this again with
        ' the current mode still brings the buttons back in line.
        If mode Then
            btnViewChange.Image = My.Resources.Through1
            ' While through display is on, a one-shot capture is blocked and greyed out.
            btn1Shot.Enabled = False
            btn1Shot.BackColor = Color.LightGray
        Else
            btnViewChange.Image = My.Resources.Through2
            btn1Shot.Enabled = True
            btn1Shot.BackColor = Color.FromArgb(248, 248, 248)
        End If
    End Sub

    Private Sub btnViewChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewChange.Click
        ' bMode records the mode chosen here before the display is switched to it.
        If imgMain.throughDisp Then
            bMode = False
            ChangeThroughDisp(False)
        Else
            bMode = True
            ChangeThroughDisp(True)
        End If
    End Sub

    Private Sub btn1Shot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1Shot.Click
        ' The "1shot" item is read before both images are refreshed.
        Dim shotResult As Double = UnitDataN("1shot")
        imgMain.Refresh()
        imgHistgram.Refresh()
    End Sub

End Class

''' <summary>
''' Holds a camera number paired with its name, both set only in the constructor and exposed
''' read-only.
''' </summary>
Public Class clsCameraNo
    Private m_no As Integer
    Private m_name As String = ""

    Public Sub New(ByVal no As Integer, ByVal name As String)
        m_no = no
        m_name = name
    End Sub

    Public ReadOnly Property No() As Integer
        Get
            Return m_no
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return m_name
        End Get
    End Property
End Class
