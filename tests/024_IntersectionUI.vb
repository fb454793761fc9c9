Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class T024_IntersectionUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A menu of the form (its WithEvents fields stand behind properties).</summary>
    Private Shared Function Field(Of T)(ByVal f As Form, ByVal name As String) As T
        ' Reads the property by name, public or not; it throws when no such property exists.
        Return CType(f.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f, Nothing), T)
    End Function

    ''' <summary>Unit 8 of a monochrome camera with the given figures registered ("f0=..." lines) and unit data.</summary>
    Private Shared Sub Prepare(ByVal figures() As String, ByVal ParamArray data() As String)
        ' format=1 makes the camera monochrome. Figure lines are appended only after Unit has
        ' created unit8.txt.
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"ImageInfo/format=1"})
        HostData.Unit(8, "Intersection", "Cross", data)
        File.AppendAllLines(Path.Combine(dir, "scenes", "0", "unit8.txt"), figures)
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' The AREA caption "Area :" is read through textHandle, and the menu title later joins it
        ' to the area number.
        File.WriteAllLines(Path.Combine(dir, "text", "Intersection.txt"), {"AREA=Area :"})
        ProcItemForm.Initialize.unitNo = 8
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("Intersection", 0)
    End Sub

    ''' <summary>
    ''' f0 belongs to line A: with f0 alone, line B is the line without an area. Tests that need
    ''' only one line pass f0 alone.
    ''' </summary>
    Private Shared ReadOnly BothLines() As String = {"f0=0,65537,10,10,300,200", "f2=0,65537,10,210,300,400"}

    <Fact>
    Public Sub TheResultsAreShownAndAnAreaClickedOnTheImageIsSwitchedOff()
        ' Position2AreaNo0=2 and GetAreaEnabled0=1 describe the area hit by the right click below.
        ' X and LOST0 are the results shown.
        Prepare(BothLines, "lineNo=1", "X=123.4567", "Y=45.5", "TH=30", "LOST0=2", "measureType0=0", "edgeLevelKind0=0",
                "edgeLevel0=40", "edgeLevelUpper0=90", "Position2AreaNo0=2", "GetAreaEnabled0=1")
        Using f As New Intersection_UI.NormalForm()
            f.Show()
            ' Both lines have an area, so line A is edited; opening keeps the stored edge level.
            Assert.Equal("0", HostData.Value("scenes/0/unit8.txt", "d:lineNo"))
            Assert.True(Find(Of RadioButton)(f, "rdoLine0").Checked)
            Assert.Equal("40", HostData.Value("scenes/0/unit8.txt", "d:edgeLevel0"))
            Assert.Equal(40.0, Find(Of FZ_CustomControl.SliderSet)(f, "sldEdgeLevel").Measurement)
            Assert.Equal("123.4567", Find(Of Label)(f, "lblMeasCrossX").Text)
            Assert.Equal("2", Find(Of Label)(f, "lblMeasLostPoint0").Text)

            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            Assert.Equal(10256, img.subNo)
            ' The area menu opens modally: it is closed again from another thread once shown.
            Dim menu As ContextMenu = Field(Of ContextMenu)(f, "ContextAreaEnabled")
            ' The worker cannot touch the menu across threads. After 300 ms it queues the
            ' non-public Hide onto the UI thread with BeginInvoke, where the open menu's message
            ' loop runs it.
            Dim closer As New Threading.Thread(Sub()
                                                   Threading.Thread.Sleep(300)
                                                   f.BeginInvoke(New MethodInvoker(Sub() GetType(ContextMenu).GetMethod("Hide", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(menu, Nothing)))
                                               End Sub)
            closer.Start()
            GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(img, {New MouseEventArgs(MouseButtons.Right, 1, 120, 45, 0)})
            ' GetLawPoint turns window point (120, 45) into the image point the form stored.
            ' tmpPointData0 packs it as X * 65536 + Y; for example (200, 90) would be 13107290.
            Dim clicked As Point = img.GetLawPoint(120, 45)
            Assert.Equal(CStr(clicked.X * 65536 + clicked.Y), HostData.Value("scenes/0/unit8.txt", "d:tmpPointData0"))
            Assert.Equal("2", HostData.Value("scenes/0/unit8.txt", "d:tmpAreaNo0"))
            ' The title is the caption "Area :" followed by area 2. The On item is checked because
            ' GetAreaEnabled0=1.
            Assert.Equal("Area :2", Field(Of MenuItem)(f, "MenuItemTitle").Text)
            Assert.True(Field(Of MenuItem)(f, "MenuItemOn").Checked)
            Field(Of MenuItem)(f, "MenuItemOff").PerformClick()
            ' Switching off writes the area number in the upper 16 bits with 0 below: 2 * 65536 =
            ' 131072.
            Assert.Equal(CStr(2 * 65536), HostData.Value("scenes/0/unit8.txt", "d:SetAreaEnabled0"))
        End Using
    End Sub

    <Fact>
    Public Sub TheLineWithoutAnAreaIsEditedAndOkStoresIt()
        ' Only line A has a figure, so opening moves to line B and writes lineNo 1.
        Prepare({"f0=0,65537,10,10,300,200"}, "lineNo=0")
        Using f As New Intersection_UI.NormalForm()
            f.Show()
            Assert.Equal("1", HostData.Value("scenes/0/unit8.txt", "d:lineNo"))
            Assert.True(Find(Of RadioButton)(f, "rdoLine1").Checked)
            f.set_UnitDataN("lineNo", 0)
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal("1", HostData.Value("scenes/0/unit8.txt", "d:lineNo"))
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub TheWarningNeedsMoreThanAHundredScanLinesWithNoiseRemovalByComparison()
        ' 101 scan lines with compMode0=1 and noisePointCut0=1 meet the warning's condition; 100
        ' does not, as the next steps show.
        Prepare(BothLines, "lineNo=0", "scanLines0=101", "compMode0=1", "noisePointCut0=1")
        Using f As New Intersection_UI.NormalForm()
            f.Show()
            Assert.True(Find(Of Control)(f, "lblWarningMessage1").Visible)
            ' Single takes the only "<" button of the value control and throws if there is none or
            ' more than one. One press lowers 101 to 100.
            Find(Of FZ_CustomControl.ValueSetControl)(f, "valScanLine").Controls.OfType(Of Button)().Single(Function(b) b.Text = "<").PerformClick()
            Assert.Equal("100", HostData.Value("scenes/0/unit8.txt", "d:scanLines0"))
            Assert.False(Find(Of Control)(f, "lblWarningMessage1").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheNonstopScreenStoresTheJudgeLimitsOnOkOnly()
        ' The judge limits are 0 to 10. X=1.5 shows as "1.5000".
        Prepare(BothLines, "X=1.5", "lowerLostPoint0=0", "upperLostPoint0=10")
        Using f As New Intersection_UI.NonstopForm()
            f.Show()
            Assert.Equal("1.5000", Find(Of Label)(f, "lblMeasCrossX").Text)
            Dim lim As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "limLostPoint0")
            Assert.Equal(10.0, lim.UppValue)
            lim.UppValue = 5
            ' Cancel leaves the stored upper limit at 10.
            Find(Of Button)(f, "btnCancel").PerformClick()
            Assert.Equal("10", HostData.Value("scenes/0/unit8.txt", "d:upperLostPoint0"))
        End Using
        ' A second form opens on the same data. OK writes 5 and keeps the lower limit 0.
        Using f As New Intersection_UI.NonstopForm()
            f.Show()
            Find(Of FZ_CustomControl.LimitBox)(f, "limLostPoint0").UppValue = 5
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal("5", HostData.Value("scenes/0/unit8.txt", "d:upperLostPoint0"))
            Assert.Equal("0", HostData.Value("scenes/0/unit8.txt", "d:lowerLostPoint0"))
        End Using
    End Sub
End Class
