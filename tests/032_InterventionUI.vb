Imports System.IO
Imports Xunit

Public Class T032_InterventionUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Clicks the image window at (x, y) and returns the image point the click stands for.</summary>
    Private Shared Function ClickImage(ByVal f As Form, ByVal x As Integer, ByVal y As Integer) As Point
        Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
        GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(img, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
        ' GetLawPoint turns the window coordinates into the image point, so the stored values can
        ' be checked without knowing the display scale.
        Return img.GetLawPoint(x, y)
    End Function

    <Fact>
    Public Sub MeasureModeSetsEachRequiredPositionInGlobalDataBeforeOkIsOffered()
        Dim dir As String = HostData.Fresh()
        ' FPS_ keys carry a four-digit data index. Data 1 is enabled but not required.
        File.WriteAllLines(Path.Combine(dir, "global.txt"), {"FPS_unitNo=0", "FPS_dataNum=3",
            "FPS_enableFlag0000=1", "FPS_settingRequiredFlag0000=1", "FPS_comment0000=Hole",
            "FPS_enableFlag0001=1", "FPS_settingRequiredFlag0001=0",
            "FPS_enableFlag0002=1", "FPS_settingRequiredFlag0002=1", "FPS_posSettingType0002=1",
            "FPS_crossPositionX0002=5.5", "FPS_crossPositionY0002=6.5"})
        Using f As New Intervention_UI.Intervention_UI()
            f.Show()
            Dim list As ListView = Find(Of ListView)(f, "lstPositionData")
            ' Data 1 is not setting-required, so it is left out of the list.
            Assert.Equal(New String() {"0", "2"}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
            Dim p As Point = ClickImage(f, 40, 30)
            ' Data 0 is selected when the form opens, and the click is stored in global.txt as its
            ' force position.
            Assert.Equal(p.X.ToString(), HostData.Value("global.txt", "FPS_forcePositionX0000"))
            ' Close stays off while required data 2 has no force position.
            Assert.False(Find(Of Button)(f, "btnClose").Enabled)
            ' Data 2 finds its point from two lines: a click sets the first line's start, Update takes the crossing.
            list.Items(0).Selected = False
            list.Items(1).Selected = True
            p = ClickImage(f, 10, 20)
            Assert.Equal(p.Y.ToString(), HostData.Value("global.txt", "FPS_line0StartY0002"))
            ' For posSettingType 1, a click sets a line point rather than the force position.
            Assert.Null(HostData.Value("global.txt", "FPS_forcePositionX0002"))
            Find(Of Button)(f, "btnUpdate").PerformClick()
            ' Update copies crossPositionX 5.5 into the force position unchanged.
            Assert.Equal("5.5", HostData.Value("global.txt", "FPS_forcePositionX0002"))
            Assert.True(Find(Of Button)(f, "btnClose").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutMeasurementThePositionsAreTheUnitDataOfItsUnit()
        HostData.Fresh()
        ' Unit 0 gets the same data as unit 1, so the asserts show which unit receives the click.
        HostData.Unit(0, "Search", "Search", "dataNum=1", "enableFlag0000=1", "settingRequiredFlag0000=1")
        HostData.Unit(1, "Position", "Position", "dataNum=1", "enableFlag0000=1", "settingRequiredFlag0000=1")
        Using f As New Intervention_UI.Intervention_UI()
            ' FormType and UnitNo are set before Show, so the form opens in no-measure mode on
            ' unit 1.
            f.FormType = Intervention_UI.Intervention_UI.FORM_TYPE_NOMEASURE
            f.UnitNo = 1
            f.Show()
            Dim p As Point = ClickImage(f, 40, 30)
            Assert.Equal(p.X.ToString(), HostData.Value("scenes/0/unit1.txt", "d:forcePositionX0000"))
            Assert.Null(HostData.Value("scenes/0/unit0.txt", "d:forcePositionX0000"))
            ' Once unit 1's only required position is set, Close is offered.
            Assert.True(Find(Of Button)(f, "btnClose").Enabled)
        End Using
    End Sub
End Class
