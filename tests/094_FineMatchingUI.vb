Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class T094_FineMatchingUI
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(ByVal c As Control)
        ' Invoking Control's OnClick still dispatches to the override, so a RadioButton checks
        ' itself and a CheckBox toggles, as on a real click.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Unit 0 is a fine matching unit with a registered model figure.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As FineMatching_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "FineMatching", "Fine", data)
        ' The figure line f0 is appended after the unit data as the registered model the summary
        ' names.
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit0.txt"), "f0=0,65541,256,100,100,300,300" & vbLf)
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New FineMatching_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheInspectionMethodIsChosenAndMeasureShowsTheLabelResults()
        ' inspection=1 enables the label number, and the count shows 3 from numOfLabels.
        Using f As FineMatching_UI.NormalForm = Open("inspection=1", "numOfLabels=3", "modelState=1")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            Dim labelNo As Control = Find(Of Control)(f, "numLabelNo")
            Assert.True(labelNo.Enabled)
            Assert.Equal("3", Find(Of Label)(f, "lblCount").Text)

            ' Choosing the area method writes inspection 0 and disables label number and sort.
            Click(Find(Of RadioButton)(f, "rdoMenseki"))
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:inspection"))
            Assert.False(labelNo.Enabled)
            Assert.False(Find(Of Control)(f, "cmbSort").Enabled)

            ' Results are appended to the file before Measure. The labels show four decimals, so
            ' -3 is shown as -3.0000.
            File.AppendAllLines(Path.Combine(HostData.Folder(), "scenes", "0", "unit0.txt"), {"d:areaValue=150.5", "d:defectX=12.25", "d:defectY=-3"})
            Find(Of Button)(f, "btnMeassure").PerformClick()
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:autoMeasure"))
            Assert.Equal("150.5000", Find(Of Label)(f, "lblMenseki").Text)
            Assert.Equal("12.2500", Find(Of Label)(f, "lblKPosX").Text)
            Assert.Equal("-3.0000", Find(Of Label)(f, "lblKPosY").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheDifferenceImageFollowsTheCorrectionsAndTheTab()
        Using f As FineMatching_UI.NormalForm = Open("normalization=1", "perturbation=1", "modelState=1")
            Dim tabs As TabControl = Find(Of TabControl)(f, "tcNormal")
            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            tabs.SelectedIndex = 1
            ' The expected subNo values are the sums written here. Unchecking normalization drops
            ' the 256 term, tab 2 adds 32, and tab 3 returns to 10000 whatever the corrections
            ' are.
            Assert.Equal(40000 + 256 + 512, img.subNo)
            Click(Find(Of CheckBox)(f, "chkSeikika"))
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:normalization"))
            Assert.Equal(40000 + 512, img.subNo)
            tabs.SelectedIndex = 2
            Assert.Equal(40000 + 512 + 32, img.subNo)
            tabs.SelectedIndex = 3
            Assert.Equal(10000, img.subNo)
        End Using
    End Sub
End Class
