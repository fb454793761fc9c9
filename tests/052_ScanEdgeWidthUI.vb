Imports Xunit

Public Class T052_ScanEdgeWidthUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user types value over the number shown in a box of the control and leaves the box.</summary>
    Private Shared Sub Type(ByVal c As Control, ByVal shown As String, ByVal value As String)
        Dim box As TextBox = c.Controls.OfType(Of TextBox)().First(Function(b) b.Text = shown)
        box.Text = value
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {EventArgs.Empty})
    End Sub

    ''' <summary>The values of the keys in unit 3's data, then the exit mode of the last setup.</summary>
    Private Shared Function Values(ByVal ParamArray keys() As String) As String()
        Return keys.Select(Function(k) HostData.Value("scenes/0/unit3.txt", "d:" & k)).Concat({HostData.Value("state.txt", "setupExitMode")}).ToArray()
    End Function

    ''' <summary>Unit 3 holds a scan edge width (edge level 30 to 80, 5 scan lines); its screen, begun as ProcItem_UI begins
    ''' it (the host keeps a copy of the unit for a cancel, as its BeginSetupUnit2 does), takes a typed edge level of 45
    ''' and 12 scan lines and is closed by the button named.</summary>
    Private Shared Sub TypeAndClose(ByVal button As String)
        Dim dir As String = HostData.Fresh()
        HostData.Unit(3, "ScanEdgeWidth", "Width", "edgeLevelKind=0", "edgeLevel=30", "edgeLevelUpper=80", "scanLines=5")
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "setup"))
        IO.File.Copy(IO.Path.Combine(dir, "scenes", "0", "unit3.txt"), IO.Path.Combine(dir, "setup", "unit3.txt"))
        ProcItemForm.Initialize.unitNo = 3
        ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNormal
        Using form As Form = New DaltaRio.UnitPropertyPresenter2(New DaltaRio.Model(), Nothing, 3).CreateForm()
            form.Show()
            Find(Of TabControl)(form, "tcNormal").SelectedIndex = 2
            Type(Find(Of Control)(form, "limEdgeLevel"), "30", "45")
            Type(Find(Of Control)(form, "valsetScanLine"), "5", "12")
            Assert.Equal({"45", "12"}, Values("edgeLevel", "scanLines").Take(2).ToArray())
            Find(Of Button)(form, button).PerformClick()
        End Using
        ProcItemForm.Initialize.EndSetupUnit()
    End Sub

    <Fact>
    Public Sub ATypedEdgeLevelAndScanLinesStayOnOKAndGoBackOnCancel()
        TypeAndClose("btnOK")
        Assert.Equal({"45", "80", "12", "1"}, Values("edgeLevel", "edgeLevelUpper", "scanLines"))
        TypeAndClose("btnCancel")
        Assert.Equal({"30", "80", "5", "0"}, Values("edgeLevel", "edgeLevelUpper", "scanLines"))
    End Sub

    <Fact>
    Public Sub AUnitWithItsColourSpecifiedOpensWithItsOwnEdgeLevels()
        HostData.Fresh()
        HostData.Unit(3, "ScanEdgeWidth", "Width", "colorSpecification=1", "edgeLevel=30", "edgeLevelAbs=60")
        ProcItemForm.Initialize.unitNo = 3
        ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNormal
        Using form As Form = New DaltaRio.UnitPropertyPresenter2(New DaltaRio.Model(), Nothing, 3).CreateForm()
            form.Show()
            Application.DoEvents()
            Assert.False(Find(Of Control)(form, "limEdgeLevel").Visible)
        End Using
        Assert.Equal({"30", "60"}, {HostData.Value("scenes/0/unit3.txt", "d:edgeLevel"), HostData.Value("scenes/0/unit3.txt", "d:edgeLevelAbs")})
    End Sub
End Class
