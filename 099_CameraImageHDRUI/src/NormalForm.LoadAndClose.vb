' Load, OK, Cancel and Help handling for a camera image setup form. On load it reads the unit's
' camera number and sizes the per-camera magnification arrays from it. It then marks setupDisp as
' 1, prepares the main and histogram image windows, initializes the controls and loads the data.
' bInit is set only as the last step of a load that succeeds, and every button handler does
' nothing until then. OK saves the data, requests an image update and closes with DialogResult.OK,
' while Cancel closes with DialogResult.Cancel without saving; both reset setupDisp to 0.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Friend WithEvents lblMaxBright As FZ_CustomControl.LabelEx
    Friend WithEvents lblMinBright As FZ_CustomControl.LabelEx
    Friend WithEvents lblBrightRange As FZ_CustomControl.LabelEx
    Friend WithEvents lmtBrightRange As FZ_CustomControl.LimitSlider
    Friend WithEvents pnlHCMode As FZ_CustomControl.ImagePanel
    Friend WithEvents sldHCBrightAve As FZ_CustomControl.SliderSet
    Friend WithEvents sldHCBrightRange As FZ_CustomControl.SliderSet
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx5 As FZ_CustomControl.LabelEx
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents grpCameraModelSet As FZ_CustomControl.GroupPanel
    Friend WithEvents ctlCameraModelSelect0 As CameraImageSupport.CameraModelSelectBox
    Friend WithEvents lblCameraModelSelectWarnMsg As FZ_CustomControl.LabelEx
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents grppnlImageSetF As FZ_CustomControl.GroupPanel
    Friend WithEvents grpFocusModelSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbLensModel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents FocusNonCont As FZ_CustomControl.LabelEx
    Friend WithEvents FocusSerial As FZ_CustomControl.LabelEx
    Friend WithEvents FocusType As FZ_CustomControl.LabelEx
    Friend WithEvents FocusTitel As FZ_CustomControl.LabelEx
    Friend WithEvents grpLightModelSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbInternalLightModel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents LightSerialIn As FZ_CustomControl.LabelEx
    Friend WithEvents LightTypeIn As FZ_CustomControl.LabelEx
    Friend WithEvents LightTypeOut As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx7 As FZ_CustomControl.LabelEx
    Friend WithEvents grpCameraModelSetFHV As FZ_CustomControl.GroupPanel
    Friend WithEvents lblCameraSerial As FZ_CustomControl.LabelEx
    Friend WithEvents cmbCameraModel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents CameraType As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx8 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx9 As FZ_CustomControl.LabelEx
    Friend WithEvents CameraModelSelectBox2 As CameraImageFHV_Support.CameraModelSelectBox
    Friend WithEvents grpLightSelect As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbBoxLightMode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents grppnlFigureSetF As FZ_CustomControl.GroupPanel
    Friend WithEvents btn1Shot As System.Windows.Forms.Button
    Friend WithEvents btnViewChange As System.Windows.Forms.Button
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ctrlLightSettingLTMFull As FHV_LightSettingControl.FHV_LightSettingControlLTM_MultiColor
    Friend WithEvents ctrlLightSettingLTMSingle As FHV_LightSettingControl.FHV_LightSettingControlLTM_Single
    Friend WithEvents ctrLensSetting As FHV_LensSettingControl.FHV_LensSettingControl

#Region " ݒ̎̎̏ "

    'ݒr̎Ŗ邵ƂȂI

#End Region
    ''' <summary>
    ''' Help page name that btnHelp_Click passes to ShowHelp.
    ''' </summary>
    Private Const HELPFILE As String = "img_hdr_image+.html"

    ''' <summary>
    ''' Selected index of cmbCameraNo, captured once InitControl has run.
    ''' </summary>
    Private prevCameraNo As Integer
    Private maxCameraCount As Integer
    ''' <summary>
    ''' Holds the unit's camera number when it is beyond the system limit, and 0 otherwise.
    ''' </summary>
    Private overCameraNo As Integer

    ''' <summary>
    ''' Set to False at the end of a successful load.
    ''' </summary>
    Private bMode As Boolean

    ''' <summary>
    ''' Asks the system info for the limit on every read rather than caching it.
    ''' </summary>
    Private ReadOnly Property UseCameraNoMax() As Integer
        Get
            Return FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.UseCameraNoMax)
        End Get
    End Property

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.iCameraNo = CInt(Me.UnitDataN("cameraNo"))
            ' Example: with UseCameraNoMax = 2 and cameraNo = 3, 1 < 3 is true, giving
            ' maxCameraCount = 3 and overCameraNo = 3. With cameraNo = 1, 1 < 1 is false, giving
            ' maxCameraCount = 2 and overCameraNo = 0.
            If Me.UseCameraNoMax - 1 < Me.iCameraNo Then
                Me.maxCameraCount = Me.UseCameraNoMax + 1
                Me.overCameraNo = Me.iCameraNo
            Else
                Me.maxCameraCount = Me.UseCameraNoMax
                Me.overCameraNo = 0
            End If
            ' ReDim Preserve resizes each per-camera array to indices 0 through maxCameraCount - 1
            ' while keeping any existing entries.
            ReDim Preserve Me.bSetMagnification(Me.maxCameraCount - 1)
            ReDim Preserve Me.magnification(Me.maxCameraCount - 1)
            ReDim Preserve Me.pointOrigin(Me.maxCameraCount - 1)
            ' Stays 1 while the form is open; OK and Cancel set it back to 0 before closing.
            Me.UnitDataN("setupDisp") = 1

            '摜ϒȐݒ͎Ŏs
            Me.imgMain.magnification = -1
            Me.imgHistgram.magnification = -1

            ' Both image windows are bound to this form's unit before InitControl and DataLoad
            ' run.
            Me.imgMain.unitNo = unitNo
            Me.imgHistgram.unitNo = unitNo
            Me.imgMain.throughDisp = True
            Me.imgHistgram.throughDisp = True

            ' prevCameraNo is read after this call, so it reflects the selection InitControl
            ' leaves in cmbCameraNo.
            Me.InitControl()

            Me.prevCameraNo = Me.cmbCameraNo.SelectedIndex
            Me.tsbNormal2.TabControl = Me.tcNormal2

            ' Runs after the toolbar is bound to tcNormal2, so loaded settings reach controls that
            ' are already wired.
            DataLoad()

            '@\ݒ̊eRgIANeBuBEɂȂƂ̂ݗLƂ}
            setRadCombineEnable()

            Dim setupSamplingResult As Double = Me.UnitDataN("SetupSampling")
            Dim setupBrightAdjustAreaResult As Double = Me.UnitDataN("SetupBrightAdjustArea")


            ' Clears the flag for every slot of the resized array, including any slot kept by
            ' ReDim Preserve.
            For index As Integer = 0 To Me.maxCameraCount - 1
                bSetMagnification(index) = False
            Next

            Me.ChangeTabDispay()
            Me.ChangeThroughDisp(False)
            Me.bMode = False

            ' Only a load that reaches this point enables the button handlers.
            bInit = True
        Catch ex As OutOfMemoryException
            Try
                ' Out-of-memory is reported and the application exits; any error in that path is
                ' swallowed. Other exceptions are not caught here, so bInit stays False.
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Application.Exit()
            Catch
            End Try
            Exit Sub
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If bInit = True Then

            ' Saves before the image update below, so the update runs on the saved settings.
            Me.DataSave()

            Dim initialSamplingResult As Double = Me.UnitDataN("InitialSampling")
            Me.lbcLineBright.VisibleChanged(False)

            'toolbarBaseƂĂƂ킸AOKԂ
            MyBase.DialogResult = Windows.Forms.DialogResult.OK


            ' Requested after the dialog result is set and before the form closes.
            FZ_FormBase.FZ_FormBase.ImageUpdate()

            ' Cleared before Close so the unit no longer shows the setup state once the form is
            ' gone.
            Me.UnitDataN("setupDisp") = 0
            '[J
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Unlike OK, this path never calls DataSave or ImageUpdate, so edits made in the form are
        ' not written back.
        If bInit = True Then
            Dim initialSamplingResult As Double = Me.UnitDataN("InitialSampling")
            Me.lbcLineBright.VisibleChanged(False)
            'toolbarBaseƂĂƂ킸ACancelԂ
            MyBase.DialogResult = Windows.Forms.DialogResult.Cancel
            '@[h̏e

            Me.UnitDataN("setupDisp") = 0
            '[J
            Me.Close()
        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        If bInit = True Then
            ' Does nothing before load has finished, like the OK and Cancel buttons.
            FZ_FormBase.FZ_FormBase.ShowHelp(HELPFILE)
        End If
    End Sub

End Class
