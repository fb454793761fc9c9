Imports Xunit
Imports CameraImageSupport

Public Class T093_CameraImageSupport
    ''' <summary>
    ''' Collects every descendant of type T depth-first in Controls order, so indexes such as (0) or
    ''' sliders(1) follow the order in which controls were added.
    ''' </summary>
    Private Shared Function All(Of T As Control)(ByVal c As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each child As Control In c.Controls
            If TypeOf child Is T Then found.Add(CType(child, T))
            found.AddRange(All(Of T)(child))
        Next
        Return found
    End Function

    ''' <summary>A unit form holding the panel, shown, as the camera screens hold theirs.</summary>
    Private Shared Function Open(ByVal panel As Control, ByVal ParamArray data() As String) As ProcItemForm.ProcItemForm
        ' Each call resets the host data and makes unit 0 a CameraImageFHV unit with the given
        ' items. The panel is added before Show, so it is shown with the form.
        HostData.Fresh()
        HostData.Unit(0, "CameraImageFHV", "Camera", data)
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New ProcItemForm.ProcItemForm()
        f.Controls.Add(panel)
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub ModelBoxListsTheModelsAndReportsAPickWithTheModelBefore()
        Dim box As New CameraModelSelectBox()
        Using f As ProcItemForm.ProcItemForm = Open(box, "cameraModelList1=CAM-A,CAM-B", "cameraModel1=CAM-A")
            ' Camera number 1 makes the box read the cameraModelList1 and cameraModel1 items.
            box.InitControl(f, 1)
            Dim before As CameraModel = Nothing, after As CameraModel = Nothing
            AddHandler box.CameraModelChanged, Sub(s, b, a)
                                                   before = b
                                                   after = a
                                               End Sub
            Dim cmb As ComboBox = All(Of ComboBox)(box)(0)
            ' Two listed models give three items. Index 0 is an extra entry that maps to no model,
            ' which is why picking it later reports after as Nothing.
            Assert.Equal(3, cmb.Items.Count)
            Assert.Equal("CAM-A", cmb.Text)
            cmb.SelectedIndex = 2
            ' The event passes the model held before the pick and the one picked.
            Assert.Equal("CAM-A", before.Model)
            Assert.Equal("CAM-B", after.Model)
            Assert.Equal(1, box.CameraNo)
            cmb.SelectedIndex = 0
            Assert.Null(after)
        End Using
    End Sub

    <Fact>
    Public Sub CameraPanelTakesItsRangesFromTheInfoAndFixesAParameterWithoutStep()
        Dim panel As New CameraSettingControlDigitalFHV()
        ' Each item has a plain value and an underscore-prefixed info text. exposureTime0's info
        ' ends in 0 and its slider is disabled, while gain0's ends in 1 and its slider takes
        ' maximum 8 from that info.
        Using f As ProcItemForm.ProcItemForm = Open(panel, "exposureTime0=500", "_exposureTime0=500,10,10000,0", "gain0=3", "_gain0=3,1,8,1",
                                                    "gain=5", "_gain=5,1,16,1")
            panel.InitControl(f)
            panel.DataLoad(0)
            Dim sliders As List(Of FZ_CustomControl.SliderSet) = All(Of FZ_CustomControl.SliderSet)(panel)
            Assert.False(sliders(0).Enabled)
            Assert.Equal(3.0, sliders(1).Measurement)
            Assert.Equal(8.0, sliders(1).MaxValue)
            ' DataLoad(0, True) switches the second slider to the unsuffixed gain item, giving
            ' value 5 and ident gain.
            panel.DataLoad(0, True)
            Assert.Equal(5.0, sliders(1).Measurement)
            Assert.Equal("gain", sliders(1).DataIdent)
        End Using
    End Sub

    <Fact>
    Public Sub LightPanelShowsAChannelPerHexPairAndWritesThemBack()
        Dim panel As New LightSettingControlFH()
        ' The gain text is read two hex digits per channel: FF, 80 and 10 give 255, 128 and 16 on
        ' the visible sliders.
        Using f As ProcItemForm.ProcItemForm = Open(panel, "internalLightModelInfo0=LIGHT-A,1,S1", "internalLightGain0=FF8010",
                                                    "internalLightGainInfo0=g,0,255,1")
            panel.InitControl(f)
            panel.DataLoad(0)
            Dim sliders As List(Of FZ_CustomControl.SliderSet) = All(Of FZ_CustomControl.SliderSet)(panel).FindAll(Function(s) s.Visible)
            Assert.Equal({255.0, 128.0, 16.0}, sliders.ConvertAll(Function(s) s.Measurement).ToArray())
            ' Setting the third slider to 10 rewrites only its pair, giving FF800A.
            sliders(2).Measurement = 10
            Assert.Equal("FF800A", HostData.Value("scenes/0/unit0.txt", "d:internalLightGain0"))
        End Using
        Dim unconnected As New LightSettingControlMDMC()
        ' A model info with an empty name and 0 leaves no slider visible, even though a gain text
        ' is present.
        Using f As ProcItemForm.ProcItemForm = Open(unconnected, "internalLightModelInfo0=,0,", "internalLightGain0=FF8010")
            unconnected.InitControl(f)
            unconnected.DataLoad(0)
            Assert.Empty(All(Of FZ_CustomControl.SliderSet)(unconnected).FindAll(Function(s) s.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub LineIsDrawnOnlyWhileThePanelShowsAndTheBoxIsChecked()
        Dim line As New LineBrightControl()
        Using f As ProcItemForm.ProcItemForm = Open(line, "dispLineBright=1", "lineBrightX=9")
            Dim window As New FZ_CustomControl.SetupImageWindow() With {.Size = New Size(640, 480)}
            ' InitControl already stores lineBrightX as 0, replacing the 9 from the unit data.
            ' DataLoad then stores the window width 640.
            line.InitControl(f, window)
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:lineBrightX"))
            line.DataLoad(0)
            Assert.Equal("640", HostData.Value("scenes/0/unit0.txt", "d:windowWidth"))
            ' Checking the box writes dispLineBright 1, and VisibleChanged(False) writes it back
            ' to 0, so the line is on only while the panel shows.
            All(Of FZ_CustomControl.CheckBoxEx)(line)(0).Checked = True
            Assert.Equal("1", HostData.Value("scenes/0/unit0.txt", "d:dispLineBright"))
            line.VisibleChanged(False)
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:dispLineBright"))
        End Using
    End Sub

    <Fact>
    Public Sub CameraHeightIsTheThirdItemOfThePartialSetting()
        ' A bare Control is enough here. GetCameraYSize reads unit 0's _partial, and the third
        ' item of its comma list, 480, is the height.
        Using f As ProcItemForm.ProcItemForm = Open(New Control(), "_partial=a/b/c/d/0,1,480,1")
            Assert.Equal(480, Common.GetCameraYSize(f, 0))
        End Using
    End Sub
End Class
