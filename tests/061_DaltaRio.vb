Imports System.IO
Imports Xunit

Public Class T061_DaltaRio

    ''' <summary>Host data with one scene of three units; units 0 and 1 were last judged OK and NG.</summary>
    Private Shared Sub ThreeUnits()
        ' Units 0 and 1 carry last judgements of 1 and -1. Unit 2 is a Scene unit holding sceneNo
        ' 5, and scene 0 is titled "Inspection".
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
        ' The settings file sits beside the DaltaRio assembly and is written before the model
        ' starts, so ItemHight 30 reaches the flow. It is deleted at the end so it does not reach
        ' other tests.
        Dim settingFile As String = Path.Combine(Path.GetDirectoryName(GetType(DaltaRio.Model).Assembly.Location), "FZ-Flow_setting.xml")
        File.WriteAllText(settingFile, "<Setting><MainForm><ItemHight value=""30"" /></MainForm></Setting>")

        ' As Program.Main joins them, with the window shown on this thread instead of a message loop of its own.
        Dim model As New DaltaRio.Model()
        model.Initialize()
        Using presenter As New DaltaRio.MainFormPresenter(model, DaltaRio.Program.Mode.Normal, Nothing)
            ' The view must be attached with SetView before the presenter's View can be shown.
            presenter.SetView(New DaltaRio.MainFormView())
            Dim view As Form = presenter.View
            view.Show()
            Dim flow As FZ_CustomControl.UnitFlow = CType(view.Controls.Find("ufwFlow", True)(0), FZ_CustomControl.UnitFlow)
            ' The flow can be empty right after Show. Messages are pumped until the first node
            ' appears, for at most about 10 s.
            For i As Integer = 1 To 100
                Application.DoEvents()
                If flow.Nodes.Count > 0 Then Exit For
                Threading.Thread.Sleep(100)
            Next

            ' Nodes read "unit number.title" in unit order.
            Assert.Equal(New String() {"0.Calc", "1.Pause", "2.Switch"}, flow.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
            Assert.Equal(30, flow.ItemHeight)

            ' F5 is raised on the form through the protected OnKeyDown, as a key press would be.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(view, New Object() {New KeyEventArgs(Keys.F5)})
            ' After measuring, units 0 and 1 read 1 and -1. Unit 2 reads 0.
            Assert.Equal(New Integer() {1, -1, 0}, Enumerable.Range(0, 3).Select(Function(u) flow.GetUnitFlowItem(u).Judge).ToArray())
            ' The flow shows them: under the title a green mark for OK; for NG a red mark and the red "NG ..ms" after it; none for 0.
            Using shown As Bitmap = flow.CreateCaptureImage()
                ' Only the lower half of an item is scanned: rows from Y + H\2 for H - H\2 rows,
                ' so H = 30 gives rows Y+15 to Y+29. Columns run from X + fromX up to X + toX - 1.
                ' A pixel matches when its wanted channel (green or red) is above 150 and the
                ' other two are below 100.
                Dim secondLine = Function(u As Integer, fromX As Integer, toX As Integer, green As Boolean) As Boolean
                                     Dim r As Rectangle = flow.GetUnitFlowItem(u).Bounds
                                     Return Enumerable.Range(r.Y + r.Height \ 2, r.Height - r.Height \ 2).Any(
                                         Function(y) Enumerable.Range(r.X + fromX, toX - fromX).Select(Function(x) shown.GetPixel(x, y)).Any(
                                             Function(c) If(green, c.G, c.R) > 150 AndAlso If(green, c.R, c.G) < 100 AndAlso c.B < 100))
                                 End Function
                ' Columns 0 to 15 hold the mark and 20 to 59 the NG text. Unit 2, judged 0, has
                ' neither colour anywhere in 0 to 59.
                Assert.True(secondLine(0, 0, 16, True))
                Assert.True(secondLine(1, 0, 16, False))
                Assert.True(secondLine(1, 20, 60, False))
                Assert.False(secondLine(2, 0, 60, False) OrElse secondLine(2, 0, 60, True))
            End Using
            ' The view is closed before the presenter is disposed. Save runs after both, and it
            ' writes a Width element into the settings file.
            view.Close()
        End Using
        model.Save()
        Assert.Contains("<Width value=", File.ReadAllText(settingFile))
        File.Delete(settingFile)
    End Sub

    <Fact>
    Public Sub MeasureResultReadsTheTimeListAndTheHostsJudges()
        ThreeUnits()
        ' From the assertions, the list gives a total of 25 and holds units 0 and 2 but not 1. For
        ' unit 0 it gives a judge of -1 and a time of 3, and for unit 2 a time of 7.
        Dim result As New DaltaRio.TestMeasureResult(New Integer() {25, 2, 1, 7, 0, 0, -1, 3, 0})
        Assert.Equal(25, result.TotalTime)
        Assert.True(result.ContainsUnit(0))
        ' Unit 0's judge comes from the list (-1), not from the host's judge=1.
        Assert.Equal(-1, result.GetUnitJudge(0))
        Assert.Equal(3, result.GetMeasureTime(0))
        Assert.Equal(7, result.GetMeasureTime(2))
        Assert.False(result.ContainsUnit(1))

        ' Unit 1 is not in the list. RefreshUnitJudge fetches its judge, -1, from host data.
        result.RefreshUnitJudge(1)
        Assert.Equal(-1, result.GetUnitJudge(1))
        result.Clear()
        Assert.False(result.ContainsUnit(0))
        ' A Nothing list gives a result that contains no unit.
        Assert.False(New DaltaRio.TestMeasureResult(Nothing).ContainsUnit(0))
    End Sub

    <Fact>
    Public Sub AResultLineShowsAnEscapedPercentSignOnce()
        ThreeUnits()
        ' Unit 0 is rewritten with a result display line. The last line formats "Rate %d%%" with
        ' 50: %d becomes 50 and %% one "%", giving "Rate 50%".
        HostData.Unit(0, "Calculation", "Calc", "MeasureDispT=OK\nT\nRate %d%%\n50")
        Assert.Equal("Rate 50%", New DaltaRio.Model().GetResultText(0).Last().message)
    End Sub

    <Fact>
    Public Sub MeasurementStepsThroughLoggingImagesButNotPastTheNewImage()
        ThreeUnits()
        Dim manager As New DaltaRio.MeasureManager()
        ' Index -1 is the new image. Two MeasureNext calls step to logging image 1.
        Assert.Equal(-1, manager.ImageIndex)
        manager.MeasureNext()
        manager.MeasureNext()
        Assert.Equal(1, manager.ImageIndex)
        ' Three MeasurePrevious calls go 1 → 0 → -1 and then stay at -1 rather than going past the
        ' new image. The last call's result still holds unit 0's host judge of 1.
        manager.MeasurePrevious()
        manager.MeasurePrevious()
        Dim result As DaltaRio.TestMeasureResult = manager.MeasurePrevious()
        Assert.Equal(-1, manager.ImageIndex)
        Assert.Equal(1, result.GetUnitJudge(0))
    End Sub

    <Fact>
    Public Sub EditableSettingsOfATemplateUnitGoToTheSceneData()
        ThreeUnits()
        ' The manager is for unit 2. "inputAssignment" starts read-only until it is added as
        ' editable.
        Dim manager As New DaltaRio.EditableDataManager(2)
        Assert.True(manager.IsReadOnly("inputAssignment"))
        manager.AddEditableParameter("inputAssignment")
        manager.AllEditable = True
        ' ApplySettings writes the all-editable flag and the added name, joined with ";", under
        ' editableData:2 in scene.txt.
        manager.ApplySettings()
        Assert.Equal("allEditable;inputAssignment", HostData.Value("scenes/0/scene.txt", "editableData:2"))

        ' A new manager for unit 2 reads the saved entry back.
        Dim reread As New DaltaRio.EditableDataManager(2)
        Assert.True(reread.AllEditable)
        Assert.False(reread.AllUneditable)
        ' The lookup ignores case: the upper-case name is found as editable.
        Assert.False(reread.IsReadOnly("INPUTASSIGNMENT"))
        reread.RemoveEditableParameter("inputAssignment")
        ' The removal is seen at once, without ApplySettings.
        Assert.True(reread.IsReadOnly("inputAssignment"))
    End Sub

    <Fact>
    Public Sub ControllerFileListsBecomeNamesSizesAndTimes()
        ' The folder holds a 5-byte a.sym file and a Sub folder. File mode with "*.sym" lists only
        ' the file, with its name, size and full path; Folder mode with "*" lists only Sub.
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
        ' By default each scene's folder is "Scene" plus its three-digit number under the root:
        ' Scene000 for the current scene 0, and Scene001 for scene 1.
        Dim root As String = DaltaRio.RegisteredImage.GetRegisteredImageRoot()
        Assert.Equal(Path.Combine(root, "Scene000"), DaltaRio.RegisteredImage.GetRegisteredImageDir())
        ' SetRegisteredSubDir replaces scene 0's folder name with "Line". Scene 1 keeps its
        ' default.
        DaltaRio.RegisteredImage.SetRegisteredSubDir("Line", 0)
        Assert.Equal(Path.Combine(root, "Line"), DaltaRio.RegisteredImage.GetRegisteredImageDir(0))
        Assert.Equal("Scene001", DaltaRio.RegisteredImage.GetRegisteredSubDir(1))
    End Sub

    <Fact>
    Public Sub ANamedMutexIsSeenOnlyWhileItIsHeld()
        ' A GUID makes the name unused by anything else. The mutex is created without ownership,
        ' yet it is seen while this handle is open, and not before.
        Dim name As String = "T061-" & Guid.NewGuid().ToString("N")
        Assert.False(DaltaRio.Program.IsExistMutex(name))
        Using held As New Threading.Mutex(False, name)
            Assert.True(DaltaRio.Program.IsExistMutex(name))
        End Using
    End Sub

End Class

Public Class T061_FlowAndVariables

    ''' <summary>Host data with units Calc (Calculation), Pause (Wait) and Switch (Scene) in scene 0, and the editor's OK/Cancel texts.</summary>
    Private Shared Sub ThreeUnits()
        ' Unlike the other ThreeUnits, no judges are written here. The editor text file supplies
        ' the OK and Cancel captions, and scene 0 holds Calc, Pause and Switch at 0, 1 and 2.
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "state.txt"), {"sceneNo=0", "sceneCount=2"})
        HostData.Unit(0, "Calculation", "Calc")
        HostData.Unit(1, "Wait", "Pause")
        HostData.Unit(2, "Scene", "Switch")
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "IXVANOR-Editor.txt"), {"MenuOK=OK", "MenuCancel=Cancel"})
    End Sub

    ''' <summary>The main window as Program.Main joins it (in the base system variable mode on that file), shown on this thread; Close ends it.</summary>
    Private Shared Function Start(Optional ByVal baseSystemVariables As String = Nothing) As DaltaRio.MainFormPresenter
        ' Base system variables are loaded before Initialize. The presenter runs in BaseSystemVar
        ' mode only when a file is given. One DoEvents lets the shown window handle its pending
        ' messages before the test acts.
        Dim model As New DaltaRio.Model()
        If baseSystemVariables IsNot Nothing Then model.LoadBaseSystemVariables(baseSystemVariables)
        model.Initialize()
        Dim presenter As New DaltaRio.MainFormPresenter(model, If(baseSystemVariables Is Nothing, DaltaRio.Program.Mode.Normal, DaltaRio.Program.Mode.BaseSystemVar), baseSystemVariables)
        presenter.SetView(New DaltaRio.MainFormView())
        presenter.View.Show()
        Application.DoEvents()
        Return presenter
    End Function

    Private Shared Sub Close(ByVal presenter As DaltaRio.MainFormPresenter)
        ' The view is closed before the presenter is disposed.
        presenter.View.Close()
        presenter.Dispose()
    End Sub

    ''' <summary>Runs a call that opens dialogs of type T; answer works each from a timer, stopped when the call returns. Returns how many it answered.</summary>
    Private Shared Function Answering(Of T As Form)(ByVal answer As Action(Of T), ByVal [call] As Action) As Integer
        ' Each visible dialog of type T is answered once. The answered list keeps a dialog that is
        ' still closing from being answered again, and its count tells how many confirmations the
        ' call asked for. The Using disposes the timer after the call returns.
        Dim answered As New List(Of T)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso Not answered.Contains(f))
                                       If dialog Is Nothing Then Return
                                       answered.Add(dialog)
                                       answer(dialog)
                                   End Sub
            timer.Start()
            [call]()
            timer.Stop()
        End Using
        Return answered.Count
    End Function

    ''' <summary>Clicks the control of that name (or, with no name, that text) on a form.</summary>
    Private Shared Sub Click(ByVal form As Form, ByVal name As String)
        ' A control of that name wins. Otherwise the first control whose Text equals name is used,
        ' in the depth-first order of All. First throws when neither exists.
        Dim target As Control = If(form.Controls.Find(name, True).FirstOrDefault(), All(form).First(Function(c) c.Text = name))
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub

    Private Shared Function All(ByVal parent As Control) As IEnumerable(Of Control)
        ' All yields each control before its children, recursively through every nesting level.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    Private Shared Function Units() As String()
        ' Units lists "item ident:title" for each unit in flow order, read from host data.
        Return Enumerable.Range(0, FZ_FormBase.FZ_FormBase.GetUnitCount()).Select(Function(u) FZ_FormBase.FZ_FormBase.GetUnitItemIdent(u) & ":" & FZ_FormBase.FZ_FormBase.GetUnitTitle(u)).ToArray()
    End Function

    <Fact>
    Public Sub FlowEditsReachTheHostScene()
        ThreeUnits()
        Dim presenter As DaltaRio.MainFormPresenter = Start()
        ' The edits start from Calc, Pause and Switch. The moved-down new unit is copied and
        ' pasted at 0, and the paste is renamed "Total". Unit 3, the moved-down new unit, is then
        ' deleted, which leaves Switch at 3 for the enable change. The folder and free block then
        ' add four units ahead of Switch, so it ends at unit 7 with i:0=1 in its file.
        presenter.InsertUnit("Calculation", 1)
        presenter.MoveDownUnit()
        presenter.CopyUnit()
        presenter.SelectedUnitNo = 0
        presenter.PasteUnit()
        Answering(Of FZ_Flow.UnitRenameForm)(Sub(f)
                                                  CType(f.Controls.Find("skbDestination", True)(0), FZ_CustomControl.SoftKeyboard2).TextString = "Total"
                                                  Click(f, "btnOK")
                                              End Sub, AddressOf presenter.RenameUnit)
        presenter.SelectedUnitNo = 3
        Answering(Of DaltaRio.MessageDialog)(Sub(f) Click(f, "btnYes"), AddressOf presenter.DeleteUnit)
        presenter.ChangeUnitEnable()
        presenter.InsertFolder()
        presenter.InsertFreeBlock()
        Assert.Equal({"Calculation:Total", "Calculation:Calc", "Wait:Pause", "Folder:Folder", "FreeBlock:FreeBlock", "FreeBlockEnd:FreeBlockEnd", "FolderEnd:FolderEnd", "Scene:Switch"}, Units())
        Assert.Equal("1", HostData.Value("scenes/0/unit7.txt", "i:0"))
        Dim flow As FZ_CustomControl.UnitFlow = CType(presenter.View.Controls.Find("ufwFlow", True)(0), FZ_CustomControl.UnitFlow)
        Assert.Equal("0.Total", flow.Nodes(0).Text)

        ' A new Model on the same host data saves unit 2 (Pause) to a file. Loading that file into
        ' unit 0 replaces it, so Units()(0) becomes Wait:Pause.
        Dim file As String = Path.Combine(HostData.Folder(), "one.unt")
        Dim model As New DaltaRio.Model()
        Assert.True(model.SaveUnit(2, file))
        Assert.True(model.LoadUnit(0, file))
        Assert.Equal("Wait:Pause", Units()(0))
        Close(presenter)
    End Sub

    <Fact>
    Public Sub ANewFolderHoldsItsEndAndTheUnitsInsertedAtItsSelection()
        ThreeUnits()
        Dim presenter As DaltaRio.MainFormPresenter = Start()
        ' The folder is inserted at unit 1, and InsertUnit uses the selection the folder insertion
        ' leaves. The new Wait therefore lands inside the folder, before its FolderEnd.
        presenter.SelectedUnitNo = 1
        presenter.InsertFolder()
        presenter.InsertUnit("Wait", presenter.SelectedUnitNo)
        Assert.Equal({"Calculation:Calc", "Folder:Folder", "Wait:Wait", "FolderEnd:FolderEnd", "Wait:Pause", "Scene:Switch"}, Units())
        Assert.Equal("3", HostData.Value("scenes/0/unit1.txt", "i:8"))
        Dim flow As FZ_CustomControl.UnitFlow = CType(presenter.View.Controls.Find("ufwFlow", True)(0), FZ_CustomControl.UnitFlow)
        ' The folder's node holds the inserted unit and its end as children, numbered 2 and 3.
        Assert.Equal({"2.Wait", "3.FolderEnd"}, flow.Nodes(1).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
        Close(presenter)
    End Sub

    <Fact>
    Public Sub CheckedUnitsOfAMultiSelectAreCopiedTogether()
        ThreeUnits()
        Dim presenter As DaltaRio.MainFormPresenter = Start()
        ' In multi-select mode, the copy takes the checked items (units 1 and 2) through the
        ' toolbar button. PerformClick on a ToolStripItem raises its Click.
        presenter.IsMultiSelect = True
        Dim flow As FZ_CustomControl.UnitFlow = CType(presenter.View.Controls.Find("ufwFlow", True)(0), FZ_CustomControl.UnitFlow)
        flow.GetUnitFlowItem(1).Checked = True
        flow.GetUnitFlowItem(2).Checked = True
        All(presenter.View).OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Find("btnUnitCopy", True)).First().PerformClick()
        presenter.IsMultiSelect = False
        presenter.SelectedUnitNo = 3
        ' The paste at 3 places the two copies after Switch.
        presenter.PasteUnit()
        Assert.Equal({"Calculation:Calc", "Wait:Pause", "Scene:Switch", "Wait:Pause", "Scene:Switch"}, Units())
        Close(presenter)
    End Sub

    <Fact>
    Public Sub AHiddenUnitOpensNoSetupAndItsEditingEndsAtOnce()
        ThreeUnits()
        ' Unit 1 starts with hideMode 1. Checking list item 1 in the dialog stores 3.
        File.AppendAllLines(Path.Combine(HostData.Folder(), "scenes", "0", "unit1.txt"), {"d:hideMode=1"})
        Dim presenter As DaltaRio.MainFormPresenter = Start()
        Answering(Of DaltaRio.HideModeSettingForm)(Sub(f)
                                                        CType(All(f).OfType(Of CheckedListBox)().First(), CheckedListBox).SetItemChecked(1, True)
                                                        Click(f, "OK")
                                                    End Sub, AddressOf presenter.SetUnitHideMode)
        Assert.Equal("3", HostData.Value("scenes/0/unit1.txt", "d:hideMode"))

        ' Setting up the hidden unit opens no setup form, and its edit entry is expected to clear
        ' by itself. The loop pumps messages for at most about 5 s, and the node's title is
        ' unchanged.
        presenter.SetupUnit(1)
        For i As Integer = 1 To 50
            If presenter.EditUnitList.Count = 0 Then Exit For
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Next
        Assert.Empty(presenter.EditUnitList)
        Assert.Equal("1.Pause", CType(presenter.View.Controls.Find("ufwFlow", True)(0), TreeView).Nodes(1).Text)
        Close(presenter)
    End Sub

    <Fact>
    Public Sub AUnitWithItsOwnSetupProgramIsEditedInThePropertyFormAndCancelPutsItBack()
        ThreeUnits()
        ' The unit's uiIdent names the setup program. An empty file under that name in the CoreRA
        ' path makes it exist, and it is deleted at the end.
        File.AppendAllLines(Path.Combine(HostData.Folder(), "scenes", "0", "unit0.txt"), {"d:uiIdent=T061Setup"})
        Dim program As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "T061Setup_UI.exe"
        File.WriteAllText(program, "")
        Dim presenter As DaltaRio.MainFormPresenter = Start()
        ' BeginEditUnit opens the property view. The title is changed straight in host data, and
        ' Cancel must put "Calc" back and end the editing.
        presenter.BeginEditUnit()
        Dim form As DaltaRio.UnitPropertyView = Application.OpenForms.OfType(Of DaltaRio.UnitPropertyView)().Single(Function(f) f.Visible)
        Assert.True(presenter.IsUnitEditing)
        FZ_FormBase.FZ_FormBase.SetUnitData(0, "unitTitle", "Edited")
        Click(form, "Cancel")
        Assert.False(presenter.IsUnitEditing)
        Assert.Equal("Calc", FZ_FormBase.FZ_FormBase.GetUnitTitle(0))
        Close(presenter)
        File.Delete(program)
    End Sub

    <Fact>
    Public Sub AGroupCountsFromItsLastUnitAndItsDeletionIsConfirmedTwice()
        ThreeUnits()
        ' With i:1=2 appended, unit 1 counts as a group of 2, while unit 0 counts 1 and is no
        ' group. Deleting the group asks two confirmations, and deleting the plain unit asks one.
        File.AppendAllLines(Path.Combine(HostData.Folder(), "scenes", "0", "unit1.txt"), {"i:1=2"})
        Dim model As New DaltaRio.Model()
        Assert.Equal(2, model.GetGroupUnitCount(1))
        Assert.True(model.IsGroupUnit(1))
        Assert.Equal(1, model.GetGroupUnitCount(0))
        Assert.False(model.IsGroupUnit(0))

        Dim presenter As DaltaRio.MainFormPresenter = Start()
        presenter.SelectedUnitNo = 1
        Assert.Equal(2, Answering(Of DaltaRio.MessageDialog)(Sub(f) Click(f, "btnYes"), AddressOf presenter.DeleteUnit))
        presenter.SelectedUnitNo = 0
        Assert.Equal(1, Answering(Of DaltaRio.MessageDialog)(Sub(f) Click(f, "btnYes"), AddressOf presenter.DeleteUnit))
        Close(presenter)
    End Sub

    <Fact>
    Public Sub SceneVariablesEditedOnTheirTabReachTheHostScene()
        ThreeUnits()
        Dim presenter As DaltaRio.MainFormPresenter = Start()
        ' Names are stored upper-case with a suffix by type. An Integer named Count becomes
        ' COUNT&, and Double takes "#" and String "$" elsewhere in this class.
        Answering(Of VariableManager.VariableAddForm)(Sub(f)
                                                           All(f).OfType(Of TextBox)().First().Text = "Count"
                                                           CType(f.AcceptButton, Button).PerformClick()
                                                       End Sub, AddressOf presenter.AddScVariable)
        Assert.True(presenter.SetScVariableValue(0, "42"))
        Assert.True(presenter.SetScVariableInitialValue(0, "3"))
        Assert.True(presenter.SetScVariableComment(0, "lot"))
        presenter.SelectedScVariableIndex = 0
        ' The copy named Spare is made from the selected variable 0, taking its comment and
        ' initial value. Each entry in variableListEx reads NAME:RW:comment:initial, and entries
        ' are joined with ";".
        Answering(Of VariableManager.StringSetForm)(Sub(f)
                                                         All(f).OfType(Of TextBox)().First().Text = "Spare"
                                                         CType(f.AcceptButton, Button).PerformClick()
                                                     End Sub, AddressOf presenter.CopyScVariable)
        Assert.True(presenter.SetScVariableName(0, "Total"))
        Assert.Equal("SPARE&:RW:lot:3;TOTAL&:RW:lot:3", HostData.Value("scenes/0/scene.txt", "variableListEx"))
        ' The value 42 stays with the renamed variable, under its new name TOTAL&.
        Assert.Equal("42", HostData.Value("scenes/0/scene.txt", "TOTAL&"))

        ' Spare's index is looked up by name, since the copy sits before TOTAL& in the list. Its
        ' deletion is confirmed with Yes.
        presenter.SelectedScVariableIndex = presenter.GetScVariables().ToList().FindIndex(Function(v) v.Name = "SPARE&")
        Answering(Of DaltaRio.MessageDialog)(Sub(f) Click(f, "btnYes"), AddressOf presenter.RemoveSelectedScVariable)
        Assert.Equal("TOTAL&:RW:lot:3", HostData.Value("scenes/0/scene.txt", "variableListEx"))
        Close(presenter)
    End Sub

    <Fact>
    Public Sub ArraySizeAndTwoDimensionalValuesReachTheHostScene()
        ThreeUnits()
        Dim presenter As DaltaRio.MainFormPresenter = Start()
        Answering(Of VariableManager.VariableAddForm)(Sub(f)
                                                           ' An IntegerArray named Ary is added. In the define
                                                           ' form, btnUp gives a second dimension row, and the
                                                           ' sizes are set to 3 and 2.
                                                           All(f).OfType(Of TextBox)().First().Text = "Ary"
                                                           All(f).OfType(Of ComboBox)().First().SelectedItem = VariableManager.VariableType.IntegerArray
                                                           CType(f.AcceptButton, Button).PerformClick()
                                                       End Sub, AddressOf presenter.AddScVariable)
        Answering(Of DaltaRio.ArrayDefineForm)(Sub(f)
                                                    Click(f, "btnUp")
                                                    Dim grid As DataGridView = CType(f.Controls.Find("dgvDimension", True)(0), DataGridView)
                                                    grid.Rows(0).Cells(1).Value = "3"
                                                    grid.Rows(1).Cells(1).Value = "2"
                                                    Click(f, "btnOk")
                                                End Sub, Sub() presenter.ShowScVarArrayDef(0))
        Answering(Of DaltaRio.Array2DValueSetForm)(Sub(f)
                                                        CType(f.Controls.Find("dgvArrayValue", True)(0), DataGridView).Rows(1).Cells(1).Value = "7"
                                                        Click(f, "btnOk")
                                                    End Sub, Sub() presenter.ShowScValueSetForm(0))
        Answering(Of DaltaRio.Array2DInitialValueSetForm)(Sub(f)
                                                               CType(f.Controls.Find("dgvArrayValue", True)(0), DataGridView).Rows(2).Cells(0).Value = "5"
                                                               Click(f, "btnOk")
                                                           End Sub, Sub() presenter.ShowScVarInitialValue(0))
        ' Sizes 3 and 2 are stored as the highest indices, (2,1), with 3 × 2 = 6 initial values.
        ' The 5 set in grid row 2, column 0 is the fifth value: 2 × 2 + 0 = index 4 when the grid
        ' is read row by row. The 7 set in row 1, column 1 is stored as element (1,1).
        Assert.Equal("ARY&(2,1):RW::0,0,0,0,5,0", HostData.Value("scenes/0/scene.txt", "variableListEx"))
        Assert.Equal("7", HostData.Value("scenes/0/scene.txt", "ARY&(1,1)"))
        Close(presenter)
    End Sub

    <Fact>
    Public Sub AnArrayHoldsAtMost10240ElementsInAll()
        HostData.Fresh()
        ' 1024 × 11 = 11264 exceeds 10240, so a message dialog appears, and answering it leaves
        ' the form's DialogResult at None. 1024 × 10 = 10240 is accepted with OK.
        For Each case_ As Tuple(Of Integer(), DialogResult) In {Tuple.Create({1024, 11}, DialogResult.None), Tuple.Create({1024, 10}, DialogResult.OK)}
            Using form As New DaltaRio.ArrayDefineForm("ARY&()", case_.Item1)
                form.Show()
                ' Any message dialog is answered. In the accepted case none is expected to appear.
                Answering(Of DaltaRio.MessageDialog)(Sub(f) f.DialogResult = DialogResult.OK, Sub() Click(form, "btnOk"))
                Assert.Equal(case_.Item2, form.DialogResult)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub VariableNamesMustBeNewForTheirTypeAndAssignmentsMustNameVariablesThatExist()
        ThreeUnits()
        Dim presenter As DaltaRio.MainFormPresenter = Start()
        ' The presenter's private model is taken by reflection, so both checks work on the same
        ' variables.
        Dim model As DaltaRio.Model = CType(GetType(DaltaRio.MainFormPresenter).GetField("m_model", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(presenter), DaltaRio.Model)
        Assert.True(model.AddSceneVariable("Count", VariableManager.VariableType.Integer))
        Assert.True(model.AddSceneVariable("Limit", VariableManager.VariableType.Double))
        ' LIMIT# may be renamed Count as a Double, since only the Integer COUNT& exists. As an
        ' Integer, the new name would clash with COUNT&, and "1st" is refused as a name.
        Assert.True(model.CheckChangeSceneVariableSymbolType("LIMIT#", "Count", VariableManager.VariableType.Double))
        Assert.False(model.CheckChangeSceneVariableSymbolType("LIMIT#", "Count", VariableManager.VariableType.Integer))
        Assert.False(model.CheckChangeSceneVariableSymbolType("LIMIT#", "1st", VariableManager.VariableType.Double))

        ' An empty assignment is accepted, and so is a scene variable that exists. A missing scene
        ' or system variable is refused.
        Assert.True(presenter.IsCorrectAssignSetting(""))
        Assert.True(presenter.IsCorrectAssignSetting("SC.COUNT&"))
        Assert.False(presenter.IsCorrectAssignSetting("SC.TOTAL&"))
        Assert.False(presenter.IsCorrectAssignSetting("SY.LOT&"))
        Close(presenter)
    End Sub

    <Fact>
    Public Sub VariablesComeBackFromTheirCsvAndSymFiles()
        ThreeUnits()
        Dim model As New DaltaRio.Model()
        model.Initialize()
        Dim csv As String = Path.Combine(HostData.Folder(), "scene.csv"), sym As String = Path.Combine(HostData.Folder(), "system.sym")
        model.AddSceneVariable("Count", VariableManager.VariableType.Integer)
        model.SetSceneVarValue("COUNT&", "42")
        model.AddSystemVariable("Lot", VariableManager.VariableType.String)
        ' Both variables are written out, removed, and read back from the files. The scene value
        ' 42 and the system entry "LOT$:RW::" must come back.
        Assert.True(model.ExportSceneVariables(csv))
        Assert.True(model.SaveSystemVariables(sym))
        model.RemoveVariable("COUNT&")
        model.RemoveSystemVariable("LOT$")
        Assert.True(model.ImportSceneVariables(csv))
        Assert.True(model.LoadSystemVariables(sym))
        Assert.Equal("42", HostData.Value("scenes/0/scene.txt", "COUNT&"))
        Assert.Equal("LOT$:RW::", HostData.Value("system.txt", "Macro_SY/variableListEx"))
    End Sub

    <Fact>
    Public Sub TheChosenBaseSystemVariableFileGoesToTheHost()
        ThreeUnits()
        ' Two base files are placed in the fz/Global/SystemVariable folder under the host data.
        ' Selecting list item 1 must store "b.sym" as the base.
        Dim folder As String = Path.Combine(HostData.Folder(), "fz", "Global", "SystemVariable")
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "a.sym"), "")
        File.WriteAllText(Path.Combine(folder, "b.sym"), "")
        Dim presenter As DaltaRio.MainFormPresenter = Start()
        Answering(Of DaltaRio.BaseSystemVariableSelectForm)(Sub(f)
                                                                 CType(f.Controls.Find("lstMain", True)(0), ListView).Items(1).Selected = True
                                                                 Click(f, "btnOk")
                                                             End Sub, AddressOf presenter.SetBaseSystemVariable)
        Assert.Equal("b.sym", HostData.Value("system.txt", "Macro_SY/base"))
        Close(presenter)
    End Sub

    <Fact>
    Public Sub ABaseSystemVariableFileIsEditedOnTheSystemVariableTabAndSavedOnClose()
        ThreeUnits()
        Dim file As String = Path.Combine(HostData.Folder(), "base.sym")
        ' The base file uses the same "@@file" layout as host data. Its one variable fills the
        ' system-variable grid, which is shown in base mode.
        IO.File.WriteAllLines(file, {"@@file system.txt", "Macro_SY/variableListEx=LOT&:RW::5"})
        Dim presenter As DaltaRio.MainFormPresenter = Start(file)
        Dim grid As DataGridView = CType(presenter.View.Controls.Find("dgvSystemVar", True)(0), DataGridView)
        Assert.True(grid.Visible)
        Assert.Equal(1, grid.Rows.Count)
        Assert.True(presenter.SetSysVariableComment(0, "lot number"))
        ' Closing asks whether to save, and Yes writes the new comment into the third field of
        ' LOT& in the base file.
        Answering(Of DaltaRio.MessageDialog)(Sub(f) Click(f, "btnYes"), AddressOf presenter.View.Close)
        presenter.Dispose()
        Assert.Contains("Macro_SY/variableListEx=LOT&:RW:lot number:5", IO.File.ReadAllLines(file))
    End Sub

End Class
