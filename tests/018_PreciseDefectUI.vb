Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class T018_PreciseDefectUI
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(ByVal c As Control)
        ' OnClick is protected and is invoked by reflection, which also works for a CheckBox, a
        ' type that has no PerformClick.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The user drags the mouse on the control with the left button (window points).</summary>
    Private Shared Sub Drag(ByVal c As Control, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        ' Mouse down goes to the first point; move and up go to the second. Each uses the left
        ' button and a click count of 1.
        For Each m As String In {"OnMouseDown", "OnMouseMove", "OnMouseUp"}
            Dim p As Point = If(m = "OnMouseDown", New Point(x1, y1), New Point(x2, y2))
            GetType(Control).GetMethod(m, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
        Next
    End Sub

    ''' <summary>Unit 0 is a precise defect unit with one region figure.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As PreciseDefect_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        ' After HostData.Unit writes the unit file, one region figure line f0 is appended, ending
        ' in a line feed.
        HostData.Unit(0, "PreciseDefect", "Defect", data)
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit0.txt"), "f0=0,65541,256,100,100,300,300" & vbLf)
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.exitMode = 0
        Dim f As New PreciseDefect_UI.NormalForm()
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Reads the d: data value of the given ident from unit 0's file.
    ''' </summary>
    Private Shared Function Stored(ByVal ident As String) As String
        Return HostData.Value("scenes/0/unit0.txt", "d:" & ident)
    End Function

    <Fact>
    Public Sub TheParametersAreWrittenAndMeasureShowsTheNewResults()
        Using f As PreciseDefect_UI.NormalForm = Open("defect=1.5", "area=200", "minarea=10", "defectNum=3", "xElmSize=4")
            Dim tabs As TabControl = Find(Of TabControl)(f, "tcNormal")
            ' On tab 2, one press of the ">" button is expected to raise xElmSize from 4 to 5 and
            ' write it at once.
            tabs.SelectedIndex = 2
            Find(Of Control)(f, "vsxElmSize").Controls.OfType(Of Button)().First(Function(b) b.Text = ">").PerformClick()
            Assert.Equal("5", Stored("xElmSize"))
            Click(Find(Of CheckBox)(f, "cbdirectionX"))
            Assert.Equal("1", Stored("directionX"))

            ' Tab 3 shows the limits with four decimals (1.5 gives "1.5000", 200 gives
            ' "200.0000"), while the defect count 3 has no decimals.
            tabs.SelectedIndex = 3
            Assert.Equal("1.5000", Find(Of Label)(f, "lblCondDefValue").Text)
            Assert.Equal("200.0000", Find(Of Label)(f, "lblCondAreaValue").Text)
            Assert.Equal("10.0000", Find(Of Label)(f, "lblLowerAreaValue").Text)
            Assert.Equal("3", Find(Of Label)(f, "lblCondDefNum").Text)
            Dim unitFile As String = Path.Combine(HostData.Folder(), "scenes", "0", "unit0.txt")
            ' The defect value is changed in the file behind the form. Measure is then expected to
            ' reread it, showing "2.2500", and to leave autoMeasure at 0.
            File.WriteAllText(unitFile, File.ReadAllText(unitFile).Replace("d:defect=1.5", "d:defect=2.25"))
            Find(Of Button)(f, "btnMease").PerformClick()
            Assert.Equal("0", Stored("autoMeasure"))
            Assert.Equal("2.2500", Find(Of Label)(f, "lblCondDefValue").Text)

            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub ACircleDrawnOnTheImageIsAddedToTheRegionAndClearsTheTapPoint()
        Using f As PreciseDefect_UI.NormalForm = Open("checkMeasurementType=1")
            Dim unitFile As String = Path.Combine(HostData.Folder(), "scenes", "0", "unit0.txt")
            ' The figure line is replaced before UpdateTargetData, so the region control reloads
            ' the new figure from the file.
            File.WriteAllText(unitFile, File.ReadAllText(unitFile).Replace("f0=0,65541,256,100,100,300,300", "f0=0,65560,2,10,10,50,50"))
            Dim region As FZ_CustomControl.FigureSetControl = Find(Of FZ_CustomControl.FigureSetControl)(f, "figRegion")
            region.UpdateTargetData()
            ' The Circle button sits one level down inside the region control's children, so the
            ' search flattens two levels.
            region.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of Button)().First(Function(b) b.Text = "Circle").PerformClick()
            ' The expected radius 50 is the distance from (200,150) to (230,190): the square root
            ' of 30² + 40².
            Drag(Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain"), 200, 150, 230, 190)
            ' The region keeps its box and takes the circle about the point pressed: two figures, 10 words.
            Assert.Equal("0," & (2 * &H10000 + 40) & ",2,10,10,50,50,5,200,150,50", HostData.Value("scenes/0/unit0.txt", "f0"))
            ' After the figure is drawn, tapX and tapY are both expected to be -1.
            Assert.Equal("-1", Stored("tapX"))
            Assert.Equal("-1", Stored("tapY"))
        End Using
    End Sub

    <Theory>
    <InlineData("isMask=0", "chkChoose=1", 10000)>
    <InlineData("isMask=1", "chkChoose=0", 10002)>
    <InlineData("isMask=1", "chkChoose=1", 30258)>
    <InlineData("isMask=1", "chkChoose=2", 30002)>
    Public Sub TheMaskTabShowsTheImageOfTheMaskKind(ByVal isMask As String, ByVal choose As String, ByVal subNo As Integer)
        ' Each data row pairs isMask and chkChoose with the subNo that the image window is
        ' expected to show on tab 1.
        Using f As PreciseDefect_UI.NormalForm = Open(isMask, choose)
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Assert.Equal(subNo, Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain").subNo)
        End Using
    End Sub

    <Fact>
    Public Sub AFreeHandStrokeThatLeavesTheImageOnTheLeftPaintsNothingThere()
        Using f As PreciseDefect_UI.NormalForm = Open("isMask=1", "chkChoose=0")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Click(Find(Of Control)(f, "btnFreeHandEdit"))
            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            ' The stroke starts at (20,20) and ends at x -10, left of the image. The stored paintX
            ' is expected to equal the image x of the starting point.
            Drag(img, 20, 20, -10, 20)
            Assert.Equal(img.GetLawPoint(20, 20).X.ToString(), Stored("paintX"))
        End Using
    End Sub

    <Fact>
    Public Sub AreaMeasurementIsForcedOffWhereTheMeasurementTypeAllowsNone()
        ' With measurement type 0, turning on check mode stores checkMode 1 and changeCheckMode 0.
        ' It also forces measArea to 0 and leaves its box disabled and unchecked.
        Using f As PreciseDefect_UI.NormalForm = Open("changeCheckMode=1", "checkMeasurementType=0", "measArea=1")
            Click(Find(Of CheckBox)(f, "chkCheckMode"))
            Assert.Equal("1", Stored("checkMode"))
            Assert.Equal("0", Stored("changeCheckMode"))
            Assert.Equal("0", Stored("measArea"))
            Dim measArea As CheckBox = Find(Of CheckBox)(f, "chkMeasArea")
            Assert.False(measArea.Enabled)
            Assert.False(measArea.Checked)
        End Using
        ' With measurement type 1, measArea stays 1, and its box and the upper area limit stay
        ' enabled. The display-region group is disabled.
        Using f As PreciseDefect_UI.NormalForm = Open("changeCheckMode=1", "checkMeasurementType=1", "measArea=1")
            Click(Find(Of CheckBox)(f, "chkCheckMode"))
            Assert.Equal("1", Stored("measArea"))
            Assert.True(Find(Of Control)(f, "chkMeasArea").Enabled)
            Assert.True(Find(Of Control)(f, "limUpperAreaM").Enabled)
            Assert.False(Find(Of Control)(f, "grpDispRegion").Enabled)
        End Using
    End Sub
End Class
