Imports Xunit

''' <summary>
''' Each test runs against the unit files that HostData keeps in a folder, and
''' ProcItemForm.Initialize is shared static state, so every test sets unitNo and starts from
''' HostData.Fresh before building its form.
''' </summary>
Public Class T001_CameraImageFHVUI
    ''' <summary>
    ''' Searches all descendants by name; when nothing matches, indexing the empty result throws and
    ''' the test fails there.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal c As Control, ByVal name As String) As T
        Return CType(c.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Depth-first: a child is added before its own descendants, so index 0 is the first match in
    ''' Controls order; c itself is never included.
    ''' </summary>
    Private Shared Function All(Of T As Control)(ByVal c As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each child As Control In c.Controls
            If TypeOf child Is T Then found.Add(CType(child, T))
            found.AddRange(All(Of T)(child))
        Next
        Return found
    End Function

    ''' <summary>The smart camera's unit 0 with camera, light, lens and white balance data, its screen shown.</summary>
    Private Shared Function Open(ByVal lightMode As Integer) As CameraImageFHV_UI.NormalForm
        HostData.Fresh()
        HostData.Unit(0, "CameraImageFHV", "Camera", "cameraNo=0", "cameraModelList0=CAM-A,CAM-B", "cameraModel0=CAM-A",
                      "internalLightModelInfo0=LIGHT-A,1,S1", "internalLightGain0=80402010", "internalLightGainInfo0=g,0,255,1",
                      "internalLightAlwaysLightInfo0=a,0,1,0", "_light0=LIGHT-B,1,S2", "lightMode0=" & lightMode,
                      "lensModelInfo0=LENS-A,1,S3", "focus0=300", "exposureTime0=500", "_exposureTime0=500,10,10000,10",
                      "gain0=2", "_gain0=2,1,8,1", "whiteBalance0=1.2,1,1.5",
                      "_whiteBalance0=1.2,0.001,4,0.001/1,0.001,4,0.001/1.5,0.001,4,0.001")
        ' Set before New so the form built next opens unit 0.
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New CameraImageFHV_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub CameraAndWhiteBalanceAreShownAndChangedAndOKKeepsTheCamera()
        Using f As CameraImageFHV_UI.NormalForm = Open(0)
            Dim camera As CameraImageSupport.CameraSettingControlDigitalFHV = All(Of CameraImageSupport.CameraSettingControlDigitalFHV)(f)(0)
            ' The camera control's two sliders show exposureTime0 and gain0 in that order: 500 and
            ' 2.
            Assert.Equal({500.0, 2.0}, All(Of FZ_CustomControl.SliderSet)(camera).ConvertAll(Function(s) s.Measurement).ToArray())
            Dim red As FZ_CustomControl.SliderSet = Find(Of FZ_CustomControl.SliderSet)(f, "sldRed")
            Assert.Equal(1.2, red.Measurement)
            ' Changing the red slider writes at once, and only the first of the three
            ' comma-separated whiteBalance0 values becomes 2.5.
            red.Measurement = 2.5
            Assert.Equal("2.5,1,1.5", HostData.Value("scenes/0/unit0.txt", "d:whiteBalance0"))
            ' Rewriting unit 0 without entries drops cameraNo, so the "0" read after Close can
            ' only come from what OK wrote.
            HostData.Unit(0, "CameraImageFHV", "Camera")
            ' DialogResult is set before Close so the form closes on its OK path, which sets
            ' exitMode to 1.
            f.DialogResult = DialogResult.OK
            f.Close()
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:cameraNo"))
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub TheLightPanelFollowsTheLightMode()
        Using f As CameraImageFHV_UI.NormalForm = Open(0)
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Dim fh As CameraImageSupport.LightSettingControlFH = All(Of CameraImageSupport.LightSettingControlFH)(f)(0)
            Assert.True(fh.Visible)
            Assert.Equal(128.0, All(Of FZ_CustomControl.SliderSet)(fh)(0).Measurement)
        End Using
        Using f As CameraImageFHV_UI.NormalForm = Open(1)
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            ' With lightMode0=1 the LTM_Single panel replaces the FH light panel on the same tab.
            Assert.False(All(Of CameraImageSupport.LightSettingControlFH)(f)(0).Visible)
            Assert.True(All(Of FHV_LightSettingControl.FHV_LightSettingControlLTM_Single)(f)(0).Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheWhiteBalanceTimerShowsAnErrorStateTheUnitReports()
        ' Opened before the form, so the label text is looked up in CameraImageFHV's text data,
        ' which is written below once the form exists.
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("CameraImageFHV", 0)
        Using f As CameraImageFHV_UI.NormalForm = Open(0)
            IO.Directory.CreateDirectory(IO.Path.Combine(HostData.Folder(), "text"))
            IO.File.WriteAllLines(IO.Path.Combine(HostData.Folder(), "text", "CameraImageFHV.txt"), {"AutoSetPossible=Possible", "AutoSetError=Error"})
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            Dim label As Control = Find(Of Control)(f, "lblAutoSetting")
            Assert.Equal("Possible", label.Text)
            ' Appended after the form opened, so -3 can only reach the label through the form's
            ' timer, not through any call made here.
            IO.File.AppendAllText(IO.Path.Combine(HostData.Folder(), "scenes", "0", "unit0.txt"), "d:checkWhiteBalance0=-3" & vbLf)
            ' Pumping messages lets the timer tick on this thread; after 3 seconds without "Error"
            ' the loop ends and the assertion below fails.
            Dim until As Date = Now.AddSeconds(3)
            While label.Text <> "Error" AndAlso Now < until
                Application.DoEvents()
            End While
            Assert.Equal("Error", label.Text)
        End Using
    End Sub
End Class
