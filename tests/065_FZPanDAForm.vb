Imports System.IO
Imports Xunit
Imports FZ_PanDAForm

''' <summary>
''' Calls the static scene helpers of FZ_PanDAForm against host files that hold the current scene
''' number and each scene's title.
''' </summary>
Public Class T065_FZPanDAForm

    ''' <summary>Host data with three titled scenes; scene 1 is the current one.</summary>
    Private Shared Sub ThreeScenes()
        Dim dir As String = HostData.Fresh()
        ' sceneNo is the current scene, and sceneCount gives the three scenes listed by the calls
        ' under test.
        File.WriteAllLines(Path.Combine(dir, "state.txt"), {"sceneNo=1", "sceneCount=3"})
        Dim titles() As String = {"Alpha", "Beta", "Gamma"}
        For sceneNo As Integer = 0 To 2
            Directory.CreateDirectory(Path.Combine(dir, "scenes", sceneNo.ToString()))
            File.WriteAllLines(Path.Combine(dir, "scenes", sceneNo.ToString(), "scene.txt"), {"sceneTitle=" & titles(sceneNo)})
        Next
    End Sub

    <Fact>
    Public Sub SceneCallsListSelectAndChangeTheHostsScenes()
        ThreeScenes()
        Assert.Equal(3, FZ_PanDAForm.FZ_PanDAForm.GetSceneCount())
        Assert.Equal("Beta", FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(1))
        Using combo As New ComboBox()
            ' The combo overload fills items as "<scene number>.<title>" and selects the current
            ' scene, so index 1 is expected.
            FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(combo)
            Assert.Equal(New Object() {"0.Alpha", "1.Beta", "2.Gamma"}, combo.Items.Cast(Of Object)().ToArray())
            Assert.Equal(1, FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(combo))
            combo.SelectedIndex = 2
            ' ChangeScene returns 0 on success; the asserts after the Using expect the new scene
            ' both in memory and written to state.txt.
            Assert.Equal(0, FZ_PanDAForm.FZ_PanDAForm.ChangeScene(FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(combo)))
        End Using
        Assert.Equal(2, FZ_PanDAForm.FZ_PanDAForm.GetSceneNo())
        Assert.Equal("2", HostData.Value("state.txt", "sceneNo"))
    End Sub

    <Fact>
    Public Sub SceneTitlesOfAModeLandAtTheirSceneNumbers()
        ThreeScenes()
        HostData.Unit(0, "Scene", "Scene switch")
        ' Scenes 0 and 2 then hold a unit while scene 1 holds none. This assumes HostData.Unit
        ' writes into scene 0, which the unit0.txt path used elsewhere bears out.
        File.WriteAllLines(Path.Combine(HostData.Folder(), "scenes", "2", "unit0.txt"), {"itemIdent=Scene"})
        Dim titles() As String = Nothing
        ' Mode 1: the scenes that hold units.
        Assert.Equal(0, FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(1, titles))
        ' Mode 1 keeps array positions equal to scene numbers, leaving "" for a scene without
        ' units rather than dropping it.
        Assert.Equal(New String() {"0.Alpha", "", "2.Gamma"}, titles)
    End Sub

    <Fact>
    Public Sub SelectedSceneNoIsMinusOneWithoutANumberOrASelection()
        ' The number before the dot is parsed; text with no leading number, or a combo with no
        ' selection, gives -1.
        Assert.Equal(12, FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo("12.Inspect"))
        Assert.Equal(-1, FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo("Inspect"))
        Using combo As New ComboBox()
            Assert.Equal(-1, FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(combo))
        End Using
    End Sub

End Class
