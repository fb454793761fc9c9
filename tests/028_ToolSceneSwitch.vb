Imports System.IO
Imports Xunit

Public Class T028_ToolSceneSwitch
    ''' <summary>Four titled scenes in two scene groups; scene 1 of group 0 is the current one.</summary>
    Private Shared Sub FourScenes(ByVal maxSelectSceneNo As String)
        ' HostData.Fresh returns the folder the host data files live in, and every path below is
        ' relative to it. Each call starts a new set, so the limit test can call FourScenes twice.
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "state.txt"), {"sceneNo=1", "sceneGroupNo=0", "sceneCount=4", "sceneGroupCount=2"})
        For sceneNo As Integer = 0 To 3
            Directory.CreateDirectory(Path.Combine(dir, "scenes", sceneNo.ToString()))
            File.WriteAllLines(Path.Combine(dir, "scenes", sceneNo.ToString(), "scene.txt"), {"sceneTitle=Product " & sceneNo})
        Next
        Directory.CreateDirectory(Path.Combine(dir, "scenegroups"))
        ' Only scene group 1 gets a title file, which the switch test expects to see as "1.Line
        ' B".
        File.WriteAllLines(Path.Combine(dir, "scenegroups", "1.txt"), {"title=Line B"})
        ' The limit is written as text so that callers can pass a non-number or an empty value as
        ' well as a scene number.
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"PanDA/MaxSelectSceneNo=" & maxSelectSceneNo})
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        ' With True, Controls.Find also searches nested containers. The first match is taken, and
        ' a name that is not found makes the index (0) throw IndexOutOfRangeException, which fails
        ' the test.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub OkChangesToTheSceneChosenAmongTheSelectableOnes()
        FourScenes("2")
        Using f As New ToolSceneSwitch.SceneSwitchForm()
            f.Show()
            Dim cmbScene As ComboBox = Find(Of ComboBox)(f, "cmbScene")
            ' A limit of "2" offers scenes 0 to 2 out of 4, so the limit is the highest selectable
            ' scene number, inclusive. Each entry is the scene number, a dot and the scene title.
            Assert.Equal(New Object() {"0.Product 0", "1.Product 1", "2.Product 2"}, cmbScene.Items.Cast(Of Object)().ToArray())
            Assert.Equal(1, cmbScene.SelectedIndex)
            cmbScene.SelectedIndex = 2
            Find(Of Button)(f, "btnOK").PerformClick()
        End Using
        ' This is read after the form is disposed, because OK has already written the chosen index
        ' 2 back to state.txt.
        Assert.Equal("2", HostData.Value("state.txt", "sceneNo"))
    End Sub

    <Fact>
    Public Sub AMissingOrTooHighLimitLetsEverySceneBeChosen()
        FourScenes("x")
        Using f As New ToolSceneSwitch.SceneSwitchForm()
            ' A limit that is not a number gives the full count of 4.
            Assert.Equal(4, f.GetSelectSceneNum())
        End Using
        ' A limit of 9 is past the last scene, 3, and also gives all 4.
        FourScenes("9")
        Using f As New ToolSceneSwitch.SceneSwitchForm()
            Assert.Equal(4, f.GetSelectSceneNum())
        End Using
    End Sub

    <Fact>
    Public Sub SwitchChangesTheSceneGroupInItsDialogAndShowsIt()
        FourScenes("")
        ' The switch dialog is still open while btnSwitch's click runs. A Windows Forms timer is
        ' used because its ticks are handled on the UI thread by the dialog's message loop, so it
        ' can answer the dialog every 100 ms.
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' OpenForms is copied with ToArray because clicking OK closes
                                   ' the dialog, which changes the collection during the loop.
                                   For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                       If TypeOf open Is DaltaRio.SceneGroupSwitchForm AndAlso open.Visible Then
                                           Find(Of FZ_CustomControl.SceneGroupComboBox)(open, "cmbSceneGroup").SceneGroupNo = 1
                                           Find(Of Button)(open, "btnOK").PerformClick()
                                       End If
                                   Next
                               End Sub
        Using f As New ToolSceneSwitch.SceneSwitchForm()
            f.Show()
            timer.Start()
            Find(Of Button)(f, "btnSwitch").PerformClick()
            ' Disposing the timer stops it, so it cannot act on dialogs of later tests.
            timer.Dispose()
            Assert.Equal("1.Line B", Find(Of TextBox)(f, "txtSceneGroup").Text)
        End Using
        Assert.Equal("1", HostData.Value("state.txt", "sceneGroupNo"))
    End Sub
End Class
