' Lets the user set one camera's lens focus and watch a focus-evaluation readout. It reads and
' writes per-camera unit data on the owning ProcItemForm, under keys that end with the camera
' number. InitControl must run first to store the parent form and load the texts. DataLoad then
' selects the camera, fills the controls and sets bInit, which every handler checks before doing
' anything. Slider changes are written at once, and a timer writes the slider value again under a
' progress dialog once it has stopped changing.
Imports FZ_CustomControl
Imports ProcItemForm

Public Class FHV_LensSettingControl

    ''' <summary>
    ''' Default slider range; MAX_MECHA_AF also caps the upper bound read from focusInfo.
    ''' </summary>
    Private Const MIN_MECHA_AF As Integer = 0
    Private Const MAX_MECHA_AF As Integer = 1024
    Private Const SUBNO_GRAPH As Integer = 100000
    Private strCameraNo As String = ""
    Private parentForm As ProcItemForm.ProcItemForm = Nothing
    Private isValueChange As Boolean = False
    ''' <summary>
    ''' Set only at the end of DataLoad, so handlers do nothing until a camera is loaded.
    ''' </summary>
    Private bInit As Boolean = False
    ''' <summary>
    ''' Slider value seen at the previous timer tick, or right after a load or auto-set.
    ''' </summary>
    Private focus_tmp As Double
    ''' <summary>
    ''' Last focus value written by the timer or auto-set; -1 until the first DataLoad.
    ''' </summary>
    Private focus_set As Double = -1
    ''' <summary>
    ''' Fixed culture for parsing the numbers in focusInfo, so parsing does not depend on the
    ''' machine's locale.
    ''' </summary>
    Private ci As New Globalization.CultureInfo("ja-JP")

    Private Sub sldFocus_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldFocus.ValueChanged
        If Not bInit Then Exit Sub
        parentForm.UnitDataN("focus" & strCameraNo) = sldFocus.Measurement
    End Sub

    Private Sub btnAutoSetFocus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoSetFocusC.Click
        If Not bInit Then Exit Sub

        Dim f As Double
        Dim ProgDlg As New ProcItemForm.Progress
        ProgDlg.Text = parentForm.GetText("ProgressTitle")
        ProgDlg.Label1.Text = parentForm.GetText("ExecuteSetting")
        ProgDlg.Owner = parentForm
        ProgDlg.Show()
        ProgDlg.Refresh()
        ' Writes 0 to the autoFocus key, then reads the focus value back into the slider.
        parentForm.UnitDataN("autoFocus" & strCameraNo) = 0
        f = parentForm.UnitDataN("focus" & strCameraNo)
        sldFocus.Measurement = parentForm.UnitDataN("focus" & strCameraNo)
        ProgDlg.Hide()
        ProgDlg.Dispose()
        ' Making both fields equal to the read-back value keeps the timer from writing it again on
        ' its next tick.
        focus_tmp = sldFocus.Measurement
        focus_set = focus_tmp
    End Sub

    Private Sub btnMaxValReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaxValReset.Click
        If Not bInit Then Exit Sub
        parentForm.SetUnitData("resetFocusEvaluation" & strCameraNo, 0.0)
    End Sub

    Private Sub imgGraph_DisplayUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgGraph.DisplayUpdate
        If Not bInit Then Exit Sub

        Dim focus As Double
        Dim focusMax As Double
        parentForm.GetUnitData("focusEvaluation" & strCameraNo, focus)
        ' F4 gives four decimals, e.g. 0.12345 shows as "0.1235".
        lblFocusVal.Text = focus.ToString("F4")
        parentForm.GetUnitData("focusEvaluationMax" & strCameraNo, focusMax)
        lblFocusMaxVal.Text = focusMax.ToString("F4")
    End Sub

    Private Sub TimerCamParaCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCamParaCheck.Tick
        If Not bInit Then Exit Sub
        ' Writes only when the slider has held still for one tick and differs from the last write.
        ' Example: previous tick 500, now 500, focus_set 480, so 500 is written and focus_set
        ' becomes 500. Had the previous tick been 490, it waits one more tick.
        If (focus_tmp = sldFocus.Measurement) AndAlso _
           (focus_set <> focus_tmp) Then
            Dim ProgDlg As New ProcItemForm.Progress
            ProgDlg.Text = parentForm.GetText("ProgressTitle")
            ProgDlg.Label1.Text = parentForm.GetText("ExecuteSetting")
            ProgDlg.Owner = parentForm
            ProgDlg.Show()
            ProgDlg.Refresh()
            parentForm.UnitDataN("focus" & strCameraNo) = sldFocus.Measurement
            ProgDlg.Hide()
            ProgDlg.Dispose()
            focus_set = sldFocus.Measurement
        End If
        ' Recorded on every tick for the next comparison.
        focus_tmp = sldFocus.Measurement
    End Sub

    Private Sub Focus_mesure_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Focus_mesure.CheckStateChanged
        If Not bInit Then Exit Sub

        Dim value As Double

        ' The check box value is stored as a Double under the enableFocusEvaluation key.
        value = Focus_mesure.Value
        parentForm.SetUnitData("enableFocusEvaluation" & strCameraNo, value)
    End Sub

    Public Sub InitControl(ByVal parentForm As ProcItemForm.ProcItemForm, ByVal unitNo As Integer)

        Dim strobj As IntPtr

        Me.parentForm = parentForm

        '表示ユニット用
        imgGraph.unitNo = unitNo
        imgGraph.subNo = SUBNO_GRAPH

        ' Default range; ChangeLensSldForCamera may narrow it during DataLoad.
        With sldFocus
            .DecimalDigits = 0
            .MinValue = MIN_MECHA_AF
            .MaxValue = MAX_MECHA_AF
        End With

        ' Handle used by the GetText lookups that follow.
        strobj = FZ_FormBase.FZ_FormBase.OpenTextData("FHV_LensSettingControl", 0)

        '単語の設定
        grpLenSet2.TitleText = FZ_FormBase.FZ_FormBase.GetText(strobj, "LensAdjustSet")
        sldFocus.Title = FZ_FormBase.FZ_FormBase.GetText(strobj, "Focus")
        btnAutoSetFocusC.Text = FZ_FormBase.FZ_FormBase.GetText(strobj, "AutoSet")
        grpFocusSetting.TitleText = FZ_FormBase.FZ_FormBase.GetText(strobj, "LensAdjust")
        LabelEx1.Text = FZ_FormBase.FZ_FormBase.GetText(strobj, "FocusMeasure")
        btnMaxValReset.Text = FZ_FormBase.FZ_FormBase.GetText(strobj, "MaxReset")

        lblFocus.Text = FZ_FormBase.FZ_FormBase.GetText(strobj, "FocusValue")
        lblFocusMax.Text = FZ_FormBase.FZ_FormBase.GetText(strobj, "MaxValue")


    End Sub

    Public Sub DataLoad(ByVal cameraNo As Integer)
        isValueChange = True
        Dim f As Double
        Dim bValue As Boolean = False

        strCameraNo = cameraNo.ToString

        Dim lensType As String = parentForm.UnitDataS("lensModelInfo" & strCameraNo)
        ' Splitting "" gives one empty element, so model(0) always exists; an empty first field
        ' means no lens model, and bValue stays False.
        Dim model() As String = lensType.Split(",".ToCharArray)
        If model(0) <> "" Then bValue = True

        grpLenSet2.Visible = True
        grpFocusSetting.Visible = True
        ChangeLensSldForCamera()
        grpFocusSetting.Enabled = True
        lblNotFocus.Visible = False
        btnMaxValReset.Enabled = True
        imgGraph.Visible = True
        imgGraph.throughDisp = True

        ' Without a lens model the slider is not loaded and the timer is not started.
        If bValue = False Then
            grpLenSet2.Enabled = False
            btnAutoSetFocusC.Enabled = False
            grpLenSet2.Enabled = False
        Else
            sldFocus.Measurement = CInt(parentForm.UnitDataN("focus" & strCameraNo))
            grpLenSet2.Enabled = True
            btnAutoSetFocusC.Enabled = True
            TimerCamParaCheck.Enabled = True
        End If
        ' A zero here disables auto-set even when a lens model exists.
        If parentForm.UnitDataN("autofocus" & strCameraNo) = 0 Then
            btnAutoSetFocusC.Enabled = False
        End If

        parentForm.GetUnitData("enableFocusEvaluation" & strCameraNo, f)
        ' Only a stored value of exactly 1 checks the box.
        If f = 1 Then
            Focus_mesure.Checked = True
        Else
            Focus_mesure.Checked = False
        End If

        isValueChange = False
        ' Binds each control to its camera-specific unit data key.
        Focus_mesure.DataIdent = "enableFocusEvaluation" & strCameraNo
        sldFocus.DataIdent = "focus" & strCameraNo
        btnAutoSetFocusC.DataIdent = "focus" & strCameraNo

        ' On the first load bInit is still False while the controls are filled, so their change
        ' events write nothing. Equal tmp and set values mean the timer does not write on its
        ' first tick.
        bInit = True
        focus_tmp = sldFocus.Measurement
        focus_set = sldFocus.Measurement
    End Sub

    ''' <summary>
    ''' Same as the other overload, except that only item "CameraImageFHV" shows the focus-setting
    ''' group and calls EndUpdate on the graph. Any other item hides the group and calls
    ''' BeginUpdate. Only the slider gets a DataIdent.
    ''' </summary>
    Public Sub DataLoad(ByVal cameraNo As Integer, ByVal itemName As String)
        isValueChange = True
        Dim f As Double
        Dim bValue As Boolean = False

        strCameraNo = cameraNo.ToString

        Dim lensType As String = parentForm.UnitDataS("lensModelInfo" & strCameraNo)
        Dim model() As String = lensType.Split(",".ToCharArray)
        If model(0) <> "" Then bValue = True

        grpLenSet2.Visible = True
        If itemName <> "CameraImageFHV" Then
            imgGraph.BeginUpdate()
            grpFocusSetting.Visible = False
        Else
            imgGraph.EndUpdate()
            grpFocusSetting.Visible = True
        End If
        ChangeLensSldForCamera()
        grpFocusSetting.Enabled = True
        lblNotFocus.Visible = False
        btnMaxValReset.Enabled = True
        imgGraph.Visible = True
        imgGraph.throughDisp = True

        If bValue = False Then
            grpLenSet2.Enabled = False
            btnAutoSetFocusC.Enabled = False
            grpLenSet2.Enabled = False
        Else
            sldFocus.Measurement = CInt(parentForm.UnitDataN("focus" & strCameraNo))
            grpLenSet2.Enabled = True
            btnAutoSetFocusC.Enabled = True
            TimerCamParaCheck.Enabled = True
        End If
        If parentForm.UnitDataN("autofocus" & strCameraNo) = 0 Then
            btnAutoSetFocusC.Enabled = False
        End If

        parentForm.GetUnitData("enableFocusEvaluation" & strCameraNo, f)
        If f = 1 Then
            Focus_mesure.Checked = True
        Else
            Focus_mesure.Checked = False
        End If

        isValueChange = False
        sldFocus.DataIdent = "focus" & strCameraNo
        bInit = True
        focus_tmp = sldFocus.Measurement
        focus_set = sldFocus.Measurement
    End Sub

    ''' <summary>
    ''' Reads focusInfo as a comma list whose fields 1, 2 and 3 are minimum, maximum and step.
    ''' Example: "a,0,2000,10" gives range 0 to 1024 (capped) with step 10. An empty string, or a
    ''' minimum not below the maximum, leaves the slider unchanged.
    ''' </summary>
    Private Sub ChangeLensSldForCamera()
        Dim info As String
        Dim infoList As String()
        Dim min As Double
        Dim max As Double

        info = parentForm.UnitDataS("focusInfo" & strCameraNo)
        If info = "" Then Exit Sub
        infoList = info.Split(",".ToCharArray)

        min = Double.Parse(infoList(1), ci)
        max = Double.Parse(infoList(2), ci)
        If min >= max Then Exit Sub
        If max > MAX_MECHA_AF Then max = MAX_MECHA_AF

        ' The minimum is not capped; only the maximum is limited to MAX_MECHA_AF.
        sldFocus.MinValue = Double.Parse(infoList(1), ci)
        sldFocus.MaxValue = max
        sldFocus.SmallChange = Double.Parse(infoList(3), ci)
        sldFocus.TickFrequency = Double.Parse(infoList(3), ci)
    End Sub

End Class
