Imports Xunit

''' <summary>
''' Tests the lens panel hosted in a unit form: how it shows the stored focus, and where a focus
''' move is written. Open adds the panel to a ProcItemForm and shows the form, then calls
''' InitControl and DataLoad for camera 0. The assertions read unit 0's stored entries.
''' </summary>
Public Class T012_FHVLensSettingControl
    Private Shared Function Find(Of T As Control)(ByVal c As Control, ByVal name As String) As T
        Return CType(c.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>A unit form holding the lens panel, loaded for camera 0 as the camera screens do.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As ProcItemForm.ProcItemForm
        HostData.Fresh()
        HostData.Unit(0, "CameraImageFHV", "Camera", data)
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New ProcItemForm.ProcItemForm()
        Dim lens As New FHV_LensSettingControl.FHV_LensSettingControl()
        ' The panel is placed on the form and the form is shown before InitControl, which receives
        ' the form itself.
        f.Controls.Add(lens)
        f.Show()
        lens.InitControl(f, 0)
        lens.DataLoad(0)
        Return f
    End Function

    <Fact>
    Public Sub FocusIsShownInTheLensRangeAndAMoveReachesTheUnit()
        ' focusInfo0 supplies the slider's range, and autofocus0=1 enables the auto-focus button.
        Using f As ProcItemForm.ProcItemForm = Open("lensModelInfo0=LENS-A,1,S1", "focus0=300", "focusInfo0=f,100,2000,5", "autofocus0=1")
            Dim sld As FZ_CustomControl.SliderSet = Find(Of FZ_CustomControl.SliderSet)(f, "sldFocus")
            Assert.Equal(300.0, sld.Measurement)
            Assert.Equal(100.0, sld.MinValue)
            ' The slider maximum is 1024, even though focusInfo0 lists 2000.
            Assert.Equal(1024.0, sld.MaxValue)
            Assert.True(Find(Of Control)(f, "btnAutoSetFocusC").Enabled)
            sld.Measurement = 500
            ' Moving the slider writes to focus0 at once, with no OK step.
            Assert.Equal("500", HostData.Value("scenes/0/unit0.txt", "d:focus0"))
        End Using
    End Sub

    <Fact>
    Public Sub OnTheSecondCameraAMoveReachesThatCamerasFocusAndNotTheFirsts()
        ' Loaded as the camera screens other than CameraImageFHV load it.
        HostData.Fresh()
        HostData.Unit(0, "CameraImagePS", "Camera", "lensModelInfo1=LENS-A,1,S1", "focus0=300", "focus1=200", "autofocus1=1")
        ProcItemForm.Initialize.unitNo = 0
        Using f As New ProcItemForm.ProcItemForm()
            Dim lens As New FHV_LensSettingControl.FHV_LensSettingControl()
            f.Controls.Add(lens)
            f.Show()
            lens.InitControl(f, 0)
            ' The camera number and unit type passed here choose which focus entry is read and
            ' written.
            lens.DataLoad(1, "CameraImagePS")
            Dim sld As FZ_CustomControl.SliderSet = Find(Of FZ_CustomControl.SliderSet)(f, "sldFocus")
            Assert.Equal(200.0, sld.Measurement)
            sld.Measurement = 500
            Assert.Equal("500", HostData.Value("scenes/0/unit0.txt", "d:focus1"))
            ' focus0 keeps its value, so the move went only to camera 1.
            Assert.Equal("300", HostData.Value("scenes/0/unit0.txt", "d:focus0"))
        End Using
    End Sub

    <Fact>
    Public Sub AutoFocusRunsBehindTheProgressWindowAndShowsTheLensPosition()
        Using f As ProcItemForm.ProcItemForm = Open("lensModelInfo0=LENS-A,1,S1", "focus0=300", "autofocus0=1")
            ' Rewrites the stored focus to 640 after the panel has loaded, so the slider can show
            ' 640 only if auto-focus reads the position back.
            HostData.Unit(0, "CameraImageFHV", "Camera", "lensModelInfo0=LENS-A,1,S1", "focus0=640", "autofocus0=1")
            Click(Find(Of Control)(f, "btnAutoSetFocusC"))
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:autoFocus0"))
            Assert.Equal(640.0, Find(Of FZ_CustomControl.SliderSet)(f, "sldFocus").Measurement)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutALensOrAutoFocusTheirControlsAreOff()
        ' An empty lens model disables the lens group even with autofocus0=1.
        Using f As ProcItemForm.ProcItemForm = Open("lensModelInfo0=,0,", "focus0=300", "autofocus0=1")
            Assert.False(Find(Of Control)(f, "grpLenSet2").Enabled)
        End Using
        Using f As ProcItemForm.ProcItemForm = Open("lensModelInfo0=LENS-A,1,S1", "autofocus0=0")
            Assert.True(Find(Of Control)(f, "grpLenSet2").Enabled)
            ' With a lens but autofocus0=0, the group stays enabled and only the auto-focus button
            ' is off.
            Assert.False(Find(Of Control)(f, "btnAutoSetFocusC").Enabled)
        End Using
    End Sub
End Class
