Imports Xunit

Public Class T099_CameraImageHDRUI
    Private Shared Function Find(Of T As Control)(ByVal c As Control, ByVal name As String) As T
        Return CType(c.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' All walks the control tree depth first and collects every control of type T. Unlike Find, it
    ''' needs no name, which is how the unnamed panels are reached.
    ''' </summary>
    Private Shared Function All(Of T As Control)(ByVal c As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each child As Control In c.Controls
            If TypeOf child Is T Then found.Add(CType(child, T))
            found.AddRange(All(Of T)(child))
        Next
        Return found
    End Function

    ''' <summary>
    ''' Invoking OnClick on the base-class MethodInfo dispatches to the control's override, so a
    ''' radio button changes its check state as a real click would.
    ''' </summary>
    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub HdrModeAndPanelsFollowTheUnitAndOKEndsTheSetup()
        HostData.Fresh()
        ' highContrastMode starts at 1, so the HDR-mode click below can be seen as the change to
        ' 0.
        HostData.Unit(0, "CameraImageHDR", "HDR", "cameraNo=0", "cameraModelList=CAM-A", "cameraModel=CAM-A", "lightMode=0",
                      "internalLightModelInfo=LIGHT-A,1,S1", "internalLightGain=80402010", "internalLightGainInfo=g,0,255,1",
                      "gain=2", "_gain=2,1,8,1", "highContrastMode=1", "minBright=10", "maxBright=20",
                      "_whiteBalance=1.2,0.001,4,0.001/1,0.001,4,0.001/1.5,0.001,4,0.001")
        ProcItemForm.Initialize.unitNo = 0
        Using f As New CameraImageHDR_UI.NormalForm()
            f.Show()
            ' The HDR item sets the exposure itself: its camera panel shows the gain alone, without a camera number.
            Dim camera As CameraImageSupport.CameraSettingControlDigitalFHV = All(Of CameraImageSupport.CameraSettingControlDigitalFHV)(f)(0)
            Dim sliders As List(Of FZ_CustomControl.SliderSet) = All(Of FZ_CustomControl.SliderSet)(camera)
            Assert.False(sliders(0).Visible)
            ' The gain slider shows the unit's gain of 2.
            Assert.Equal(2.0, sliders(1).Measurement)
            Find(Of TabControl)(f, "tcNormal2").SelectedIndex = 3
            Dim light As CameraImageSupport.LightSettingControlFH = All(Of CameraImageSupport.LightSettingControlFH)(f)(0)
            ' The light panel is looked up after tab 3 is selected. Its second slider is expected
            ' to show 64.
            Assert.Equal(64.0, All(Of FZ_CustomControl.SliderSet)(light)(1).Measurement)

            Find(Of TabControl)(f, "tcNormal2").SelectedIndex = 1
            Click(Find(Of Control)(f, "rdoHDRMode"))
            ' Clicking the HDR-mode radio button writes highContrastMode 0 to the unit file.
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:highContrastMode"))
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
            ' OK both sets exitMode 1 and hides the form. Both are checked before Using disposes
            ' it.
            Assert.False(f.Visible)
        End Using
    End Sub
End Class
