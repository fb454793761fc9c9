Imports System.IO
Imports Xunit

Public Class T061_DaltaRio

    ''' <summary>Host data with one scene of three units; units 0 and 1 were last judged OK and NG.</summary>
    Private Shared Sub ThreeUnits()
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "state.txt"), {"sceneNo=0", "sceneCount=2"})
        HostData.Unit(0, "Calculation", "Calc", "judge=1")
        HostData.Unit(1, "Wait", "Pause", "judge=-1")
        HostData.Unit(2, "Scene", "Switch", "sceneNo=5")
        File.WriteAllLines(Path.Combine(dir, "scenes", "0", "scene.txt"), {"sceneTitle=Inspection"})
    End Sub

    <Fact>
    Public Sub MainWindowShowsTheFlowMeasuresOnF5AndSavesItsSettingsOnClose()
        ThreeUnits()
        Dim settingFile As String = Path.Combine(Path.GetDirectoryName(GetType(DaltaRio.Model).Assembly.Location), "FZ-Flow_setting.xml")
        File.WriteAllText(settingFile, "<Setting><MainForm><ItemHight value=""30"" /></MainForm></Setting>")

        ' As Program.Main joins them, with the window shown on this thread instead of a message loop of its own.
        Dim model As New DaltaRio.Model()
        model.Initialize()
        Using presenter As New DaltaRio.MainFormPresenter(model, DaltaRio.Program.Mode.Normal, Nothing)
            presenter.SetView(New DaltaRio.MainFormView())
            Dim view As Form = presenter.View
            view.Show()
            Dim flow As FZ_CustomControl.UnitFlow = CType(view.Controls.Find("ufwFlow", True)(0), FZ_CustomControl.UnitFlow)
            For i As Integer = 1 To 100
                Application.DoEvents()
                If flow.Nodes.Count > 0 Then Exit For
                Threading.Thread.Sleep(100)
            Next

            Assert.Equal(New String() {"0.Calc", "1.Pause", "2.Switch"}, flow.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
            Assert.Equal(30, flow.ItemHeight)

            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(view, New Object() {New KeyEventArgs(Keys.F5)})
            Assert.Equal(New Integer() {1, -1, 0}, Enumerable.Range(0, 3).Select(Function(u) flow.GetUnitFlowItem(u).Judge).ToArray())
            view.Close()
        End Using
        model.Save()
        Assert.Contains("<Width value=", File.ReadAllText(settingFile))
        File.Delete(settingFile)
    End Sub

    <Fact>
    Public Sub MeasureResultReadsTheTimeListAndTheHostsJudges()
        ThreeUnits()
        Dim result As New DaltaRio.TestMeasureResult(New Integer() {25, 2, 1, 7, 0, 0, -1, 3, 0})
        Assert.Equal(25, result.TotalTime)
        Assert.True(result.ContainsUnit(0))
        Assert.Equal(-1, result.GetUnitJudge(0))
        Assert.Equal(3, result.GetMeasureTime(0))
        Assert.Equal(7, result.GetMeasureTime(2))
        Assert.False(result.ContainsUnit(1))

        result.RefreshUnitJudge(1)
        Assert.Equal(-1, result.GetUnitJudge(1))
        result.Clear()
        Assert.False(result.ContainsUnit(0))
        Assert.False(New DaltaRio.TestMeasureResult(Nothing).ContainsUnit(0))
    End Sub

    <Fact>
    Public Sub MeasurementStepsThroughLoggingImagesButNotPastTheNewImage()
        ThreeUnits()
        Dim manager As New DaltaRio.MeasureManager()
        Assert.Equal(-1, manager.ImageIndex)
        manager.MeasureNext()
        manager.MeasureNext()
        Assert.Equal(1, manager.ImageIndex)
        manager.MeasurePrevious()
        manager.MeasurePrevious()
        Dim result As DaltaRio.TestMeasureResult = manager.MeasurePrevious()
        Assert.Equal(-1, manager.ImageIndex)
        Assert.Equal(1, result.GetUnitJudge(0))
    End Sub

    <Fact>
    Public Sub EditableSettingsOfATemplateUnitGoToTheSceneData()
        ThreeUnits()
        Dim manager As New DaltaRio.EditableDataManager(2)
        Assert.True(manager.IsReadOnly("inputAssignment"))
        manager.AddEditableParameter("inputAssignment")
        manager.AllEditable = True
        manager.ApplySettings()
        Assert.Equal("allEditable;inputAssignment", HostData.Value("scenes/0/scene.txt", "editableData:2"))

        Dim reread As New DaltaRio.EditableDataManager(2)
        Assert.True(reread.AllEditable)
        Assert.False(reread.AllUneditable)
        Assert.False(reread.IsReadOnly("INPUTASSIGNMENT"))
        reread.RemoveEditableParameter("inputAssignment")
        Assert.True(reread.IsReadOnly("inputAssignment"))
    End Sub

    <Fact>
    Public Sub ControllerFileListsBecomeNamesSizesAndTimes()
        Dim dir As String = Path.Combine(HostData.Fresh(), "list")
        Directory.CreateDirectory(Path.Combine(dir, "Sub"))
        File.WriteAllText(Path.Combine(dir, "a.sym"), "12345")
        Dim files() As DaltaRio.FileInfo = DaltaRio.FileInfo.GetFzFileList(dir, "*.sym", DaltaRio.FileInfo.GetFileMode.File)
        Assert.Equal("a.sym", files.Single().Name)
        Assert.Equal(5L, files.Single().Size)
        Assert.Equal(Path.Combine(dir, "a.sym"), files.Single().Path)
        Assert.Equal("Sub", DaltaRio.FileInfo.GetFzFileList(dir, "*", DaltaRio.FileInfo.GetFileMode.Folder).Single().ToString())
    End Sub

    <Fact>
    Public Sub RegisteredImagesOfEachSceneHaveTheirOwnFolder()
        ThreeUnits()
        Dim root As String = DaltaRio.RegisteredImage.GetRegisteredImageRoot()
        Assert.Equal(Path.Combine(root, "Scene000"), DaltaRio.RegisteredImage.GetRegisteredImageDir())
        DaltaRio.RegisteredImage.SetRegisteredSubDir("Line", 0)
        Assert.Equal(Path.Combine(root, "Line"), DaltaRio.RegisteredImage.GetRegisteredImageDir(0))
        Assert.Equal("Scene001", DaltaRio.RegisteredImage.GetRegisteredSubDir(1))
    End Sub

    <Fact>
    Public Sub ANamedMutexIsSeenOnlyWhileItIsHeld()
        Dim name As String = "T061-" & Guid.NewGuid().ToString("N")
        Assert.False(DaltaRio.Program.IsExistMutex(name))
        Using held As New Threading.Mutex(False, name)
            Assert.True(DaltaRio.Program.IsExistMutex(name))
        End Using
    End Sub

End Class
