Imports Xunit

Public Class T080_CameraImagePSUI
    Private Shared Function Find(Of T As Control)(ByVal c As Control, ByVal name As String) As T
        ' Searches nested controls by name. It throws when nothing matches and throws on a cast to
        ' the wrong type.
        Return CType(c.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Open(ByVal ParamArray more() As String) As CameraImagePS_UI.NormalForm
        ' Fresh returns the host folder. The text file goes under it so that OpenTextData can find
        ' the unit's strings there.
        Dim dir As String = HostData.Fresh()
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "text"))
        IO.File.WriteAllLines(IO.Path.Combine(dir, "text", "CameraImagePS.txt"), {"channelOffset11=-3 px"})
        ' The _exposureTime entry gives the stepping the snapping test relies on: steps of 20
        ' counted from 10. Extra settings passed by a test are appended after the defaults.
        HostData.Unit(0, "CameraImagePS", "PS", {"cameraNo=0", "cameraModelList=CAM-A,CAM-B", "cameraModel=CAM-A",
                      "exposureTime=500", "_exposureTime=500,10,10000,20", "gain=2", "_gain=2,1,8,1", "inputPattern=0",
                      "_whiteBalance=1.2,0.001,4,0.001/1,0.001,4,0.001/1.5,0.001,4,0.001"}.Concat(more).ToArray())
        ' The unit number and text handle are shared static state that the form reads while it is
        ' built, so they are set before New.
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("CameraImagePS", 0)
        Dim f As New CameraImagePS_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub ExposureIsSnappedToItsStepAndOKEndsTheSetup()
        Using f As CameraImagePS_UI.NormalForm = Open()
            Dim exposure As FZ_CustomControl.NumericBox = Find(Of FZ_CustomControl.NumericBox)(f, "numExposureTimeDirect")
            Assert.Equal(500.0, exposure.Value)
            ' Steps of 20 from 10: 37 is nearest to 30, 41 to 50.
            exposure.Value = 37
            ' Worked example: (37 - 10) / 20 = 1.35 rounds to 1, giving 10 + 20 = 30. (41 - 10) /
            ' 20 = 1.55 rounds to 2, giving 50.
            Assert.Equal("30", HostData.Value("scenes/0/unit0.txt", "d:exposureTime"))
            exposure.Value = 41
            Assert.Equal("50", HostData.Value("scenes/0/unit0.txt", "d:exposureTime"))
            ' OK is expected to set exitMode to 1 and to store setupDisp as 0.
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:setupDisp"))
        End Using
    End Sub

    <Fact>
    Public Sub AModelPickedInTheModelBoxIsStored()
        Using f As CameraImagePS_UI.NormalForm = Open()
            Dim box As CameraImageSupport.CameraModelSelectBox = Find(Of CameraImageSupport.CameraModelSelectBox)(f, "ctlCameraModelSelect0")
            Dim cmb As ComboBox = CType(box.Controls(0), ComboBox)
            Assert.Equal("CAM-A", cmb.Text)
            ' Index 2 is expected to store CAM-B, so the combo holds one more item ahead of the
            ' two listed models.
            cmb.SelectedIndex = 2
            Assert.Equal("CAM-B", HostData.Value("scenes/0/unit0.txt", "d:cameraModel"))
        End Using
    End Sub

    <Fact>
    Public Sub TheLightSettingsOpenBeforeAnyLightGainIsStored()
        Using f As CameraImagePS_UI.NormalForm = Open("lightMode0=1", "channelOffset=-3")
            ' The label shows the text file's channelOffset11 string, not the raw stored -3.
            Assert.Equal("-3 px", Find(Of Control)(f, "lblChannelOffsetValue").Text)
        End Using
    End Sub
End Class
