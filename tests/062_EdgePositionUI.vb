Imports System.IO
Imports Xunit

Public Class T062_EdgePositionUI
    ''' <summary>
    ''' Returns the first control with that name anywhere in the form's tree; indexing the empty
    ''' array raises an exception when no control matches, so a renamed control fails the test at
    ''' once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Unit 1 on a camera of the given format (1 mono, 2 colour), 1280 x 960.</summary>
    Private Shared Function Open(ByVal format As Integer, ByVal ParamArray data() As String) As EdgePosition_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        ' The camera settings go into the data folder before the form is built, so the form reads
        ' them when it opens.
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"ImageInfo/format=" & format, "ImageInfo/sizeX=1280", "ImageInfo/sizeY=960"})
        HostData.Unit(1, "EdgePosition", "Edge", data)
        ProcItemForm.Initialize.unitNo = 1
        ' Reset to 0 before each form, so the value 1 seen after OK can only have come from the OK
        ' button.
        ProcItemForm.Initialize.exitMode = 0
        Dim f As New EdgePosition_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheLevelsAreShownAndTheAbsoluteChoiceIsKeptOnOK()
        Using f As EdgePosition_UI.NormalForm = Open(2, "edgeLevelKind=0", "edgeLevel=30", "edgeLevelUpper=80", "edgeLevelAbs=20", "edgeLevelUpperAbs=400", "positionX=123.5")
            ' Opening the form writes the camera format and width into the unit file.
            Assert.Equal("2", HostData.Value("scenes/0/unit1.txt", "d:cameraColor"))
            Assert.Equal("1280", HostData.Value("scenes/0/unit1.txt", "d:cameraWidth"))
            ' The stored 123.5 is shown with four decimals.
            Assert.Equal("123.5000", Find(Of Label)(f, "lblXVal").Text)
            Dim lim As FZ_CustomControl.LimitSlider = Find(Of FZ_CustomControl.LimitSlider)(f, "limEdgeLevel")
            ' With kind 0 the slider shows edgeLevel and edgeLevelUpper (30 and 80), not the
            ' absolute values.
            Assert.Equal({30.0, 80.0}, {lim.LowValue, lim.UppValue})

            ' Moves to the page that holds the radio button, because a radio button's PerformClick
            ' does nothing while it cannot be selected.
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 3
            Find(Of RadioButton)(f, "rdoZet").PerformClick()
            Assert.Equal("1", HostData.Value("scenes/0/unit1.txt", "d:edgeLevelKind"))
            ' Choosing the absolute kind stores kind 1 and moves the slider onto the Abs values,
            ' with a maximum of 442 on this colour camera.
            Assert.Equal({20.0, 400.0, 442.0}, {lim.LowValue, lim.UppValue, lim.MaxValue})
            Assert.Equal("edgeLevelAbs", lim.DataIdentLow)

            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub AMonoCameraBindsTheMonoControlsAndFreesTheColourOnes()
        ' Format 1 with kind 1 set to absolute.
        Using f As EdgePosition_UI.NormalForm = Open(1, "edgeLevelKind=1", "edgeLevelAbs=20", "edgeLevelUpperAbs=200")
            Dim mono As FZ_CustomControl.LimitSlider = Find(Of FZ_CustomControl.LimitSlider)(f, "limEdgeLevelMono")
            ' The mono slider's maximum is 255, against 442 on the colour slider in the first
            ' test.
            Assert.Equal({20.0, 200.0, 255.0}, {mono.LowValue, mono.UppValue, mono.MaxValue})
            Assert.Equal("edgeLevelUpperAbs", mono.DataIdentUpp)
            Assert.True(Find(Of RadioButton)(f, "rdoZetMono").Checked)
            ' An empty data ident shows the colour slider is not bound to any setting.
            Assert.Equal("", Find(Of FZ_CustomControl.LimitSlider)(f, "limEdgeLevel").DataIdentLow)
        End Using
    End Sub
End Class
