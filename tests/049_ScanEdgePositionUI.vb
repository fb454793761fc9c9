Imports System.IO
Imports Xunit

Public Class T049_ScanEdgePositionUI
    ''' <summary>
    ''' Searches nested controls by name; a missing name throws from the index.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Unit 1 on a colour camera, its parameter tab shown.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As ScanEdgePosition_UI.NormalForm
        ' ImageInfo/format=2 in system.txt is what ends up as the unit's cameraColor of 2, as the
        ' first test checks.
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"ImageInfo/format=2"})
        HostData.Unit(1, "ScanEdgePosition", "Scan", data)
        ProcItemForm.Initialize.unitNo = 1
        ProcItemForm.Initialize.exitMode = 0
        Dim f As New ScanEdgePosition_UI.NormalForm()
        f.Show()
        ' Index 3 is the parameter tab named in the summary.
        Find(Of TabControl)(f, "tcNormal").SelectedIndex = 3
        Return f
    End Function

    <Fact>
    Public Sub TheLevelsAndResultsAreShownAndAnAreaIsSwitchedOff()
        Using f As ScanEdgePosition_UI.NormalForm = Open("edgeLevelKind=0", "edgeLevel=30", "edgeLevelUpper=80", "X=95.5", "GetAreaEnabled=1", "noisePointCut=0")
            ' The form writes the camera format into the unit on load, before any user action.
            Assert.Equal("2", HostData.Value("scenes/0/unit1.txt", "d:cameraColor"))
            Dim lim As FZ_CustomControl.LimitSlider = Find(Of FZ_CustomControl.LimitSlider)(f, "limEdgeLevel")
            Assert.Equal({30.0, 80.0}, {lim.LowValue, lim.UppValue})
            ' X=95.5 is shown with four decimal places.
            Assert.Equal("95.5000", Find(Of Label)(f, "lblAveX").Text)
            Dim area As CheckBox = Find(Of CheckBox)(f, "chkAreaEnabledC")
            Assert.True(area.Checked)

            ' The user clicks it.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(area, {EventArgs.Empty})
            Assert.Equal("0", HostData.Value("scenes/0/unit1.txt", "d:SetAreaEnabled"))
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub OnAColourCameraThePageButtonsLeaveOutTheMonoPage()
        ' Last set up on a mono camera: Load writes the colour after the buttons get their tab control.
        Using f As ScanEdgePosition_UI.NormalForm = Open("cameraColor=1")
            Dim tabs As TabControl = Find(Of TabControl)(f, "tcNormal")
            ' Each page button of tsbNormal is clicked in order, and the name of the tab it
            ' selects is recorded; the six names include no mono page.
            Dim pages() As String = Find(Of Control)(f, "tsbNormal").Controls.OfType(Of Button)().Select(
                Function(b)
                    b.PerformClick()
                    Return tabs.SelectedTab.Name
                End Function).ToArray()
            Assert.Equal({"tabMenuArea", "tabMenuColor", "TabPageStdPos", "TabPageParaC", "TabPageJudge", "TabPageOutput"}, pages)
        End Using
    End Sub

    <Fact>
    Public Sub WithTheComparisonModeTheRatioIsAskedForAndManyLinesWarn()
        ' compMode=1 shows the ratio field instead of the inlier distance, and with 101 scan lines
        ' it also shows the warning.
        Using f As ScanEdgePosition_UI.NormalForm = Open("noisePointCut=1", "compMode=1", "scanLines=101")
            Assert.True(Find(Of Control)(f, "valFncRata").Visible)
            Assert.False(Find(Of Control)(f, "valBrusacInlierDist").Visible)
            Assert.True(Find(Of Control)(f, "lblWarningMessage1").Visible)
        End Using
        ' With the same 101 scan lines but compMode=0, the warning stays hidden, so the warning
        ' depends on the mode as well as the line count.
        Using f As ScanEdgePosition_UI.NormalForm = Open("noisePointCut=1", "compMode=0", "scanLines=101")
            Assert.False(Find(Of Control)(f, "valFncRata").Visible)
            Assert.True(Find(Of Control)(f, "valBrusacInlierDist").Visible)
            Assert.False(Find(Of Control)(f, "lblWarningMessage1").Visible)
        End Using
    End Sub
End Class
