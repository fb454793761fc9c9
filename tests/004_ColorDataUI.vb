Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' Tests ColorData_UI's normal and nonstop forms against unit 1's file; Stored reads back the d:
''' entries the forms write.
''' </summary>
Public Class T004_ColorDataUI
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The n-th number box of a limit box, from the left.</summary>
    Private Shared Function Box(ByVal c As Control, ByVal n As Integer) As TextBox
        ' Boxes are ordered by Left, so 0 is the leftmost and the tests use 1 for a limit box's
        ' upper value; ElementAt throws when there are fewer boxes.
        Return c.Controls.OfType(Of TextBox)().OrderBy(Function(b) b.Left).ElementAt(n)
    End Function

    ''' <summary>The user types a number into a box and presses Enter.</summary>
    Private Shared Sub Type(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Unit 1 is a colour data unit on a camera of the given format (1 mono, 2 colour).</summary>
    Private Shared Function Open(Of F As {Form, New})(ByVal format As Integer, ByVal ParamArray data() As String) As F
        Dim dir As String = HostData.Fresh()
        File.WriteAllText(Path.Combine(dir, "system.txt"), "ImageInfo/format=" & format & vbLf)
        HostData.Unit(0, "CameraImage", "Camera")
        HostData.Unit(1, "ColorData", "Color data", data)
        ' Set before New so the form opens unit 1.
        ProcItemForm.Initialize.unitNo = 1
        ' The New constraint on F lets this one helper build either NormalForm or NonstopForm and
        ' show it.
        Dim form As New F()
        form.Show()
        Return form
    End Function

    Private Shared Function Stored(ByVal ident As String) As String
        Return HostData.Value("scenes/0/unit1.txt", "d:" & ident)
    End Function

    <Fact>
    Public Sub ADrawnRegionWithTheAutomaticReferenceTakesTheReferenceColourFromTheUnit()
        Using f As ColorData_UI.NormalForm = Open(Of ColorData_UI.NormalForm)(2, "standardFlag=1", "autoReference=1", "referenceR=200", "referenceG=100", "referenceB=50")
            ' standardFlag=1 checks cbStandard on opening.
            Assert.True(Find(Of CheckBox)(f, "cbStandard").Checked)
            ' The figure words come back in decimal, with &H10018 as 65560; drawing writes
            ' autoReference=0, and the reference colour then shows referenceR, referenceG and
            ' referenceB: 200, 100 and 50.
            Find(Of FZ_CustomControl.FigureSetControl)(f, "figsetAria").SetFigureData({&H10018, 1, 10, 20, 200, 150})
            Assert.EndsWith(",65560,1,10,20,200,150", HostData.Value("scenes/0/unit1.txt", "f0"))
            Assert.Equal("0", Stored("autoReference"))
            Dim reference As FZ_CustomControl.ColorSetControl = Find(Of FZ_CustomControl.ColorSetControl)(f, "colsetReference")
            Assert.Equal({200, 100, 50}, {reference.R, reference.G, reference.B})
        End Using
    End Sub

    <Fact>
    Public Sub MeasureShowsTheColourDifferenceAndTypedJudgeLimitsReachTheUnit()
        Using f As ColorData_UI.NormalForm = Open(Of ColorData_UI.NormalForm)(2, "difference=12.5", "deviation=3.25", "averageH=120", "lowerDifference=0", "upperDifference=30")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 3
            ' Measuring leaves autoMeasure at 0 and shows difference, deviation and averageH with
            ' four decimals.
            Find(Of Button)(f, "btnMeassure").PerformClick()
            Assert.Equal("0", Stored("autoMeasure"))
            Assert.Equal("12.5000", Find(Of Label)(f, "lblAverage").Text)
            Assert.Equal("3.2500", Find(Of Label)(f, "lblColorVal").Text)
            Assert.Equal("120.0000", Find(Of Label)(f, "lblJudgeNumH").Text)

            Dim limit As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "limAveColor")
            Assert.Equal(30.0, limit.UppValue)
            ' Box 1 is the upper box, so 45 goes to upperDifference.
            Type(Box(limit, 1), "45")
            Assert.Equal("45", Stored("upperDifference"))
            ' H_Low is searched inside ColorExtractControl1, and its ident has no slot number:
            ' lowerH.
            Type(Find(Of TextBox)(Find(Of Control)(f, "ColorExtractControl1"), "H_Low"), "15")
            Assert.Equal("15", Stored("lowerH"))
        End Using
    End Sub

    <Fact>
    Public Sub AMonoCameraHidesTheReferenceChoiceAndJudgesOnDensity()
        ' A mono camera hides cbStandard and judges on the density tab 4 with the mono entries.
        Using f As ColorData_UI.NormalForm = Open(Of ColorData_UI.NormalForm)(1, "monoAverage=80.5", "monoUpperDiffrence=100")
            Assert.Equal("1", Stored("cameraColor"))
            Assert.False(Find(Of Control)(f, "cbStandard").Visible)
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 4
            Assert.Equal("80.5000", Find(Of Label)(f, "lblDiffAve").Text)
            Dim limit As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "limAveDiff")
            Assert.Equal(100.0, limit.UppValue)
            ' The upper box of limAveDiff writes monoUpperDiffrence.
            Type(Box(limit, 1), "90")
            Assert.Equal("90", Stored("monoUpperDiffrence"))
        End Using
    End Sub

    <Fact>
    Public Sub TheMaskTabTakesTheStoredFreehandMaskAndClearingItDropsTheSeedFiguresAndTheStaticUnit()
        ' staticMaskType=0 selects rdAnyMask and shows grpManualSet on the mask tab.
        Using f As ColorData_UI.NormalForm = Open(Of ColorData_UI.NormalForm)(2, "isMask=1", "maskType=0", "staticMaskType=0", "StaticUnitNo=0")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Assert.True(Find(Of RadioButton)(f, "rdAnyMask").Checked)
            Assert.True(Find(Of Control)(f, "grpManualSet").Visible)
            ' A figure is drawn first so that the clear below has something to remove.
            Find(Of FZ_CustomControl.FigureSetControl)(f, "figSetMask").SetFigureData({&H10018, 1, 10, 20, 200, 150})

            ' Clearing writes StaticUnitNo=-1, leaves no figures and stores an f3 ending in seven
            ' zeros.
            Find(Of Button)(f, "btnMaskClear").PerformClick()
            Assert.Equal("-1", Stored("StaticUnitNo"))
            Assert.Equal(0, Find(Of FZ_CustomControl.FigureSetControl)(f, "figSetMask").FigCount)
            Assert.EndsWith(",0,0,0,0,0,0,0", HostData.Value("scenes/0/unit1.txt", "f3"))

            ' The dynamic choice then writes maskType=1.
            Click(Find(Of RadioButton)(f, "rdDynamicMask"))
            Assert.Equal("1", Stored("maskType"))
            Assert.True(Find(Of Control)(f, "grpDynMask").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheNonstopScreenShowsTheResultsAndWritesItsLimitsOnOkOnly()
        Using f As ColorData_UI.NonstopForm = Open(Of ColorData_UI.NonstopForm)(2, "difference=7", "lowerDifference=1", "upperDifference=30")
            Assert.Equal("7.0000", Find(Of Label)(f, "lblAverage").Text)
            Dim limit As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "limAveColor")
            Assert.Equal(30.0, limit.UppValue)
            limit.UppValue = 40
            ' Cancel drops the 40, so upperDifference keeps 30 and exitMode is 0.
            Find(Of Button)(f, "btnCancel").PerformClick()
            Assert.Equal("30", Stored("upperDifference"))
            Assert.Equal(0, ProcItemForm.Initialize.exitMode)
        End Using
        Using f As ColorData_UI.NonstopForm = Open(Of ColorData_UI.NonstopForm)(1, "upperDifference=30", "monoUpperDiffrence=50")
            ' A mono camera opens the nonstop screen on tab 1.
            Assert.Equal(1, Find(Of TabControl)(f, "tcNonstop").SelectedIndex)
            Find(Of FZ_CustomControl.LimitBox)(f, "limAveDiff").UppValue = 60
            Find(Of FZ_CustomControl.LimitBox)(f, "limAveColor").UppValue = 40
            ' OK writes both limits, including the colour limit on the tab that is not shown; both
            ' are checked after the form is disposed.
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
        Assert.Equal("60", Stored("monoUpperDiffrence"))
        Assert.Equal("40", Stored("upperDifference"))
    End Sub

    <Fact>
    Public Sub OkAndCancelCloseTheScreenWithTheirExitMode()
        ' Each pass opens a fresh form: OK hides it with exitMode 1, Cancel with 0.
        For Each ok As Boolean In {True, False}
            Using f As ColorData_UI.NormalForm = Open(Of ColorData_UI.NormalForm)(2)
                Find(Of Button)(f, If(ok, "btnOK", "btnCancel")).PerformClick()
                Assert.False(f.Visible)
                Assert.Equal(If(ok, 1, 0), ProcItemForm.Initialize.exitMode)
            End Using
        Next
    End Sub
End Class
