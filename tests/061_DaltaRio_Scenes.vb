Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>061's scenes, scene groups and registered images; its flow diagram, linked units and other dialogs.</summary>
Public Class T061_ScenesAndDiagram

    ''' <summary>
    ''' Instance members only, both public and non-public, so Member can reach Friend designer
    ''' controls and private fields, and the menu handlers can be found by name; Shared members are
    ''' not matched by these flags.
    ''' </summary>
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>A unit of a scene in the host data, with more host lines ("d:ident=value", "i:8=last unit of its block").</summary>
    Private Shared Sub SceneUnit(ByVal sceneNo As Integer, ByVal unitNo As Integer, ByVal itemIdent As String, ByVal title As String, ByVal ParamArray lines() As String)
        ' The scene folder is named by the scene number's plain digits, for example scenes/0, and
        ' is created on demand so units can be written before any scene.txt exists.
        Dim dir As String = Path.Combine(HostData.Folder(), "scenes", sceneNo.ToString())
        Directory.CreateDirectory(dir)
        ' Writes itemIdent and title first, then the extra lines in order, overwriting any earlier
        ' file. For example, SceneUnit(0, 1, "Loop", "Loop", "i:8=4") gives scenes/0/unit1.txt
        ' holding itemIdent=Loop, title=Loop, i:8=4.
        File.WriteAllLines(Path.Combine(dir, "unit" & unitNo & ".txt"), New String() {"itemIdent=" & itemIdent, "title=" & title}.Concat(lines))
    End Sub

    Private Shared Sub HostFile(ByVal relativePath As String, ByVal ParamArray lines() As String)
        ' Path.Combine returns the second path unchanged when it is rooted, so callers that pass
        ' an absolute path, such as one under the registered image root, write there rather than
        ' under the host folder.
        Dim file As String = Path.Combine(HostData.Folder(), relativePath)
        ' Creates the parent folders first, so nested paths like scenes/0/scene.txt work on
        ' freshly reset host data.
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        ' The local variable named file hides the File type (Visual Basic names are
        ' case-insensitive), hence the IO.File qualification.
        IO.File.WriteAllLines(file, lines)
    End Sub

    ''' <summary>Scene 0 "Inspection" (Calc, Pause) and scene 1 "Second" (Only) of four; two scene groups.</summary>
    Private Shared Sub TwoScenes()
        HostData.Fresh()
        ' Declares four scene slots and two scene groups, but only scenes 0 and 1 get files. Slots
        ' 2 and 3 therefore count as empty, which the title listing and the new-scene target of 2
        ' rely on.
        HostFile("state.txt", "sceneNo=0", "sceneCount=4", "sceneGroupNo=0", "sceneGroupCount=2")
        SceneUnit(0, 0, "Calculation", "Calc")
        SceneUnit(0, 1, "Wait", "Pause")
        SceneUnit(1, 0, "Wait", "Only")
        ' Only scene 0 gets a creator (sceneMaker); scene 1 has none, so the info-form checks can
        ' tell whether a creator was written by Cancel or only by OK.
        HostFile("scenes/0/scene.txt", "sceneTitle=Inspection", "sceneMaker=Ann")
        HostFile("scenes/1/scene.txt", "sceneTitle=Second")
    End Sub

    ''' <summary>A designer's control (a Friend member) or a private field of a form or presenter.</summary>
    Private Shared Function Member(Of T)(ByVal owner As Object, ByVal name As String) As T
        ' A property of the given name is tried first; if there is none, the field of that name is
        ' read instead.
        Dim p As PropertyInfo = owner.GetType().GetProperty(name, Members)
        If p IsNot Nothing Then Return CType(p.GetValue(owner, Nothing), T)
        ' If neither a property nor a field of that name exists, GetField returns Nothing and the
        ' call throws, so a renamed control fails at the lookup. A mismatched T throws from CType.
        Return CType(owner.GetType().GetField(name, Members).GetValue(owner), T)
    End Function

    ''' <summary>
    ''' Runs a step; each modal dialog it opens (other than the progress window) is handed in turn to the next handler, which
    ''' answers it. Returns the dialogs handled.
    ''' </summary>
    Private Shared Function WithDialogs(ByVal run As Action, ByVal ParamArray handlers() As Action(Of Form)) As List(Of Form)
        ' Snapshot of the forms already open, such as the editor window, so only forms that appear
        ' while run executes are treated as dialogs to answer.
        Dim before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim seen As New List(Of Form)
        ' A Windows Forms timer ticks on the UI thread through the message loop. A modal dialog's
        ' own loop keeps pumping while run is blocked in ShowDialog, so ticks still arrive.
        Using t As New Timer() With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                       ' A form is taken only while handlers remain, and only if
                                       ' it is visible, new since the snapshot, not yet handled
                                       ' and not a progress window. Once every handler is used,
                                       ' later dialogs are left alone.
                                       If seen.Count < handlers.Length AndAlso f.Visible AndAlso Not before.Contains(f) AndAlso Not seen.Contains(f) _
                                          AndAlso Not TypeOf f Is DaltaRio.ProgressForm Then
                                           seen.Add(f)
                                           ' Run outside the tick, so a dialog the handler opens in turn gets ticks of its own.
                                           Dim handler As Action(Of Form) = handlers(seen.Count - 1)
                                           ' BeginInvoke posts the handler to the dialog's message
                                           ' queue. The tick therefore returns at once, and a
                                           ' dialog the handler opens can still be found by later
                                           ' ticks.
                                           f.BeginInvoke(handler, f)
                                           ' At most one dialog is claimed per 200 ms tick.
                                           Exit For
                                       End If
                                   Next
                               End Sub
            t.Start()
            ' run returns only after every modal dialog it opened has closed; the timer is stopped
            ' straight after.
            run()
            t.Stop()
        End Using
        ' Callers count the returned forms: Single means exactly one dialog appeared, Empty means
        ' none did, and a count of two covers a picker followed by a confirmation.
        Return seen
    End Function

    Private Shared Function Answer(ByVal result As DialogResult) As Action(Of Form)
        ' Setting DialogResult on a modal form closes it, and ShowDialog returns that value to the
        ' code under test.
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Picks a file in the file explorer.</summary>
    Private Shared Function PickFile(ByVal folder As String, ByVal file As String) As Action(Of Form)
        Return Sub(f)
                   ' The cast throws if a different dialog arrives in this handler's slot, so an
                   ' unexpected dialog order fails the check here.
                   Dim explorer As FZ_CustomControl.FileExplorer = CType(f, FZ_CustomControl.FileExplorer)
                   explorer.SelectedFolder = folder
                   explorer.SelectedFile = file
                   ' Sets the folder and file before OK, so the caller receives the combined
                   ' selection when ShowDialog returns.
                   explorer.DialogResult = DialogResult.OK
               End Sub
    End Function

    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        ' Pumps messages and sleeps 50 ms up to 100 times, about five seconds, then returns
        ' quietly even if the condition never held; later assertions catch that case.
        For i As Integer = 1 To 100
            Application.DoEvents()
            If condition() Then Return
            Threading.Thread.Sleep(50)
        Next
    End Sub

    ''' <summary>The editor as Program.Main joins it, its window shown on this thread.</summary>
    Private Shared Function OpenEditor() As DaltaRio.MainFormPresenter
        ' The model is initialized before the presenter is built, as the presenter is given the
        ' model at construction.
        Dim model As New DaltaRio.Model()
        model.Initialize()
        ' Normal mode with no third argument; the view is attached and shown on the calling
        ' thread, so dialogs it opens are pumped by the same thread.
        Dim presenter As New DaltaRio.MainFormPresenter(model, DaltaRio.Program.Mode.Normal, Nothing)
        presenter.SetView(New DaltaRio.MainFormView())
        presenter.View.Show()
        ' Waits until the presenter's scene maintenance field is set, since SceneList reads it and
        ' would return Nothing before then.
        WaitFor(Function() Member(Of Object)(presenter, "m_sceneMaintenance") IsNot Nothing)
        Return presenter
    End Function

    Private Shared Function SceneList(ByVal editor As DaltaRio.MainFormPresenter) As DaltaRio.SceneMaintenancePresenter
        Return Member(Of DaltaRio.SceneMaintenancePresenter)(editor, "m_sceneMaintenance")
    End Function

#Region "Scenes"
    <Fact>
    Public Sub SceneListCopiesPastesSwitchesAndClearsScenes()
        TwoScenes()
        Using editor As DaltaRio.MainFormPresenter = OpenEditor()
            Dim scenes As DaltaRio.SceneMaintenancePresenter = SceneList(editor)
            scenes.SelectedSceneNo = 0
            ' Copies scene 0, then pastes it over scene 1, which is in use; the paste raises
            ' exactly one confirmation, answered Yes.
            scenes.CopyScene()
            scenes.SelectedSceneNo = 1
            Assert.Single(WithDialogs(AddressOf scenes.PasteScene, Answer(DialogResult.Yes)))
            Assert.Equal("Inspection", HostData.Value("scenes/1/scene.txt", "sceneTitle"))
            ' Scene 1 had only unit0 before the paste; unit1 holding Pause shows that all of scene
            ' 0's units were copied, not only its title.
            Assert.Equal("Pause", HostData.Value("scenes/1/unit1.txt", "title"))

            ' Switches to the selected scene (still 1 after the paste), which is written to
            ' state.txt as sceneNo.
            scenes.ChangeScene()
            Assert.Equal("1", HostData.Value("state.txt", "sceneNo"))

            scenes.SelectedSceneNo = 0
            WithDialogs(AddressOf scenes.ClearScene, Answer(DialogResult.Yes))
            ' Clearing scene 0 after confirmation removes its unit files, so only scene 1, now
            ' titled Inspection, is left in the title list as "1.Inspection".
            Assert.False(File.Exists(Path.Combine(HostData.Folder(), "scenes", "0", "unit0.txt")))
            Assert.Equal(New String() {"1.Inspection"}, scenes.GetExistSceneTitles())
            ' The view is closed before Using disposes the presenter.
            editor.View.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ASceneIsSavedToAFileAndLoadedIntoAnotherScene()
        TwoScenes()
        Using editor As DaltaRio.MainFormPresenter = OpenEditor()
            Dim scenes As DaltaRio.SceneMaintenancePresenter = SceneList(editor)
            scenes.SelectedSceneNo = 0
            ' Saving raises a single file picker, answered with saved.scn in the host folder.
            WithDialogs(AddressOf scenes.SaveScene, PickFile(HostData.Folder(), "saved.scn"))
            Assert.True(File.Exists(Path.Combine(HostData.Folder(), "saved.scn")))

            scenes.SelectedSceneNo = 1
            ' Loading raises two dialogs: the picker for saved.scn, then the overwrite
            ' confirmation for scene 1, which is in use.
            Assert.Equal(2, WithDialogs(AddressOf scenes.LoadScene, PickFile(HostData.Folder(), "saved.scn"), Answer(DialogResult.Yes)).Count)
            Assert.Equal("Inspection", HostData.Value("scenes/1/scene.txt", "sceneTitle"))
            Assert.Equal("Pause", HostData.Value("scenes/1/unit1.txt", "title"))
            editor.View.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ASceneIsSavedWithItsRegisteredImagesAndLoadedIntoARenamedFolder()
        TwoScenes()
        ' The root can be rooted outside the host folder; HostFile then writes there as given.
        ' Scene000 and Scene001 are the image subfolders of scenes 0 and 1.
        Dim root As String = DaltaRio.RegisteredImage.GetRegisteredImageRoot()
        HostFile(Path.Combine(root, "Scene000", "a.bmp"), "image")
        HostFile(Path.Combine(root, "Scene001", "old.bmp"), "old")
        Using editor As DaltaRio.MainFormPresenter = OpenEditor()
            Dim scenes As DaltaRio.SceneMaintenancePresenter = SceneList(editor)
            scenes.SelectedSceneNo = 0
            ' The save dialog takes a destination folder and a subfolder name typed through the
            ' soft keyboard; OK writes the export under destination\export.
            WithDialogs(AddressOf scenes.SaveSceneAndImage,
                        Sub(f)
                            Member(Of FZ_CustomControl.FolderBrowser)(f, "folderSaveDir").FolderName = HostData.Folder()
                            Member(Of FZ_CustomControl.SoftKeyboard2)(f, "skbFolderName").TextString = "export"
                            Member(Of Button)(f, "btnOk").PerformClick()
                        End Sub)
            Dim export As String = Path.Combine(HostData.Folder(), "export")
            Assert.True(File.Exists(Path.Combine(export, "Scene.scn")))
            ' An export holds Scene.scn plus a SceneImage folder with the scene's registered
            ' images.
            Assert.True(File.Exists(Path.Combine(export, "SceneImage", "a.bmp")))

            ' Scene 1 has images of its own: they stay, and the loaded ones go to a folder of a new name.
            scenes.SelectedSceneNo = 1
            ' Three dialogs in order: the folder picker for the export, the overwrite confirmation
            ' for scene 1, and the image-load form where the rename option with the name Loaded is
            ' chosen.
            WithDialogs(AddressOf scenes.LoadSceneAndImage,
                        Sub(f)
                            CType(f, FZ_CustomControl.FolderExplorer).SelectedFolder = export
                            f.DialogResult = DialogResult.OK
                        End Sub,
                        Answer(DialogResult.Yes),
                        Sub(f)
                            Member(Of RadioButton)(f, "rdoRename").Checked = True
                            CType(f, DaltaRio.RegImageLoadConfirmForm).RenameText = "Loaded"
                            Member(Of Button)(f, "btnContinue").PerformClick()
                        End Sub)
            Assert.Equal("Inspection", HostData.Value("scenes/1/scene.txt", "sceneTitle"))
            ' Scene 1's image subfolder becomes Loaded, and the loaded images go there; its
            ' previous Scene001 files are left in place.
            Assert.Equal("Loaded", DaltaRio.RegisteredImage.GetRegisteredSubDir(1))
            Assert.True(File.Exists(Path.Combine(root, "Loaded", "a.bmp")))
            Assert.True(File.Exists(Path.Combine(root, "Scene001", "old.bmp")))
            editor.View.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AnExportHoldsSceneScnAndSceneImageAndLoadsOnlyWithBoth()
        TwoScenes()
        Dim model As New DaltaRio.Model()
        model.Initialize()
        ' Works on the model directly, with no windows; GetRegisteredImageDir gives each scene's
        ' image folder.
        Dim images As String = DaltaRio.RegisteredImage.GetRegisteredImageDir(0)
        HostFile(Path.Combine(images, "a.bmp"), "new")
        HostFile(Path.Combine(DaltaRio.RegisteredImage.GetRegisteredImageDir(1), "a.bmp"), "kept")
        Dim export As String = Path.Combine(HostData.Folder(), "export")
        ' Before the save the export folder does not exist, so the check is False.
        Assert.False(model.IsExistSceneAndImageFile(export))
        Assert.True(model.SaveSceneAndImage(0, export))
        ' The export contains exactly two entries, Scene.scn and the SceneImage folder, compared
        ' after sorting by name.
        Assert.Equal(New String() {"Scene.scn", "SceneImage"}, Directory.GetFileSystemEntries(export).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n).ToArray())
        Assert.True(model.IsExistSceneAndImageFile(export))

        ' The scene loads; images of the target scene are asked about, and Cancel keeps them.
        Dim asked As New List(Of Integer)
        ' The callback receives the number of the target scene whose images already exist and
        ' returns an Action. With Cancel, the scene still loads and the call returns True, but the
        ' existing images are kept.
        Assert.True(model.LoadSceneAndImage(1, export, Function(s)
                                                           asked.Add(s)
                                                           Return DaltaRio.Model.Action.Cancel
                                                       End Function))
        ' The callback is called exactly once, for scene 1.
        Assert.Equal(New Integer() {1}, asked.ToArray())
        Assert.Equal("Inspection", HostData.Value("scenes/1/scene.txt", "sceneTitle"))
        Assert.Equal("kept", File.ReadAllText(Path.Combine(DaltaRio.RegisteredImage.GetRegisteredImageDir(1), "a.bmp")).Trim())
        ' Answering Do replaces scene 1's a.bmp with the exported one, so its text changes from
        ' kept to new.
        Assert.True(model.LoadSceneAndImage(1, export, Function(s) DaltaRio.Model.Action.Do))
        Assert.Equal("new", File.ReadAllText(Path.Combine(DaltaRio.RegisteredImage.GetRegisteredImageDir(1), "a.bmp")).Trim())

        Directory.Delete(Path.Combine(export, "SceneImage"), True)
        ' Once SceneImage is removed, the export is incomplete and loading into scene 2 returns
        ' False.
        Assert.False(model.LoadSceneAndImage(2, export, Function(s) DaltaRio.Model.Action.Do))
    End Sub

    <Fact>
    Public Sub SceneNumbersAreReadFromTheListTitles()
        TwoScenes()
        Dim model As New DaltaRio.Model()
        ' The number is read from before the first dot, so later dots are ignored: "12.Line.A"
        ' gives 12. A title with no leading number, or an empty one, gives -1.
        Assert.Equal(12, model.GetSceneNoFromTitle("12.Line.A"))
        Assert.Equal(-1, model.GetSceneNoFromTitle("Line"))
        Assert.Equal(-1, model.GetSceneNoFromTitle(""))
        Assert.Equal(New String() {"0.Inspection", "1.Second"}, model.GetExistSceneTitles())
        ' Empty slots below sceneCount are listed as just their number and a dot, so slots 2 and 3
        ' give "2." and "3.".
        Assert.Equal(New String() {"2.", "3."}, model.GetEmptySceneTitles())
    End Sub

    <Fact>
    Public Sub ANewSceneGoesToTheFirstEmptySceneAsACopy()
        TwoScenes()
        Using editor As DaltaRio.MainFormPresenter = OpenEditor()
            Dim scenes As DaltaRio.SceneMaintenancePresenter = SceneList(editor)
            Dim target As Integer = -1
            WithDialogs(AddressOf scenes.AddNewScene,
                        Sub(f)
                            ' The form proposes the first empty slot, 2, as the target; with the
                            ' copy option, scene 0's title and units are copied there.
                            target = CType(f, DaltaRio.AddNewSceneForm).TargetSceneNo
                            Member(Of RadioButton)(f, "rdoCopyScene").Checked = True
                            Member(Of Button)(f, "btnOk").PerformClick()
                        End Sub)
            Assert.Equal(2, target)
            Assert.Equal("Inspection", HostData.Value("scenes/2/scene.txt", "sceneTitle"))
            Assert.Equal("Calc", HostData.Value("scenes/2/unit0.txt", "title"))

            ' Into a scene in use only after the overwrite is confirmed.
            Assert.Equal(2, WithDialogs(AddressOf scenes.AddNewScene,
                                        Sub(f)
                                            ' Picking scene 1, which is in use, raises a
                                            ' confirmation after OK. The second dialog in the
                                            ' count is that Yes answer.
                                            Member(Of ComboBox)(f, "cmbSceneNo").SelectedItem = 1
                                            Member(Of Button)(f, "btnOk").PerformClick()
                                        End Sub,
                                        Answer(DialogResult.Yes)).Count)
            Assert.Equal("", HostData.Value("scenes/1/scene.txt", "sceneTemplate"))
            ' Scene 1 becomes a new scene without the copy option, so its old title is gone and a
            ' sceneTemplate entry is written.
            Assert.Null(HostData.Value("scenes/1/scene.txt", "sceneTitle"))
            editor.View.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TemplatesAreListedFromTheGlobalFolderAndItsPackages()
        TwoScenes()
        Dim globalDir As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Global)
        HostFile(Path.Combine(globalDir, "SceneTemplate", "a.scn"), "x")
        ' Only *.scn files are listed, so a.txt is skipped.
        HostFile(Path.Combine(globalDir, "SceneTemplate", "a.txt"), "x")
        ' Templates inside a package folder's SceneTemplate subfolder are listed by their path
        ' relative to the package folder, after those of the global folder.
        HostFile(Path.Combine(globalDir, "MED-Package.{20D04FE0-3AEA-1069-A2D8-08002B30309D}", "Pkg", "SceneTemplate", "b.scn"), "x")
        Assert.Equal(New String() {"a.scn", "Pkg\SceneTemplate\b.scn"}, DaltaRio.Model.GetTemplateFiles().Select(Function(f) f.Name).ToArray())
        Using form As New DaltaRio.AddNewSceneForm()
            ' The new-scene form preselects the first listed template.
            Assert.Equal("a.scn", form.SceneTemplate)
        End Using

        Dim templates As New DaltaRio.TemplateFileCollection(Path.Combine(globalDir, "SceneTemplate"), "*.scn")
        Assert.Equal("a.scn", templates.Single().FileName)
        Assert.True(templates.CopyFile(templates(0)))
        ' Name lookup ignores case, so "A.SCN" finds a.scn. Each copy gets the next free name:
        ' first "a - Copy.scn", then "a - Copy(1).scn".
        Assert.True(templates.CopyFile(templates.GetFileByName("A.SCN")))
        ' With ordinal order, ' ' (32) comes before '.' (46), so the copies sort before a.scn, and
        ' '(' (40) comes before '.', so "Copy(1)" sorts before "Copy.".
        Assert.Equal(New String() {"a - Copy(1).scn", "a - Copy.scn", "a.scn"}, templates.Select(Function(f) f.FileName).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray())
    End Sub

    <Fact>
    Public Sub SceneInfoIsEditedInBothInfoForms()
        TwoScenes()
        Using form As New DaltaRio.SceneInfoForm(0)
            form.Show()
            Assert.Equal("Ann", Member(Of TextBox)(form, "txtCreator").Text)
            ' The info form shows scene 0's creator; Edit makes the title editable, and OK writes
            ' the new title to scene.txt and refreshes the read-only title box.
            Member(Of ToolStripButton)(form, "btnEdit").PerformClick()
            Member(Of FZ_CustomControl.SoftKeyboard2)(form, "skbScene").TextString = "Renamed"
            Member(Of ToolStripButton)(form, "btnOk").PerformClick()
            Assert.Equal("Renamed", HostData.Value("scenes/0/scene.txt", "sceneTitle"))
            Assert.Equal("Renamed", Member(Of TextBox)(form, "txtScene").Text)
        End Using
        Using form As New DaltaRio.SceneInfoMaintenanceForm(1)
            form.Show()
            Member(Of FZ_CustomControl.SoftKeyboard2)(form, "skbCreator").TextString = "Bob"
            ' Cancel in the maintenance form discards the typed creator, so scene 1 still has no
            ' sceneMaker.
            Member(Of Button)(form, "btnCancel").PerformClick()
        End Using
        Assert.Null(HostData.Value("scenes/1/scene.txt", "sceneMaker"))
        Using form As New DaltaRio.SceneInfoMaintenanceForm(1)
            form.Show()
            Member(Of FZ_CustomControl.SoftKeyboard2)(form, "skbCreator").TextString = "Bob"
            ' OK writes only the creator; scene 1's title stays Second.
            Member(Of Button)(form, "btnOK").PerformClick()
        End Using
        Assert.Equal("Bob", HostData.Value("scenes/1/scene.txt", "sceneMaker"))
        Assert.Equal("Second", HostData.Value("scenes/1/scene.txt", "sceneTitle"))
    End Sub

    <Fact>
    Public Sub SceneGroupsAreCopiedAndSwitched()
        TwoScenes()
        HostFile("scenegroups/0.txt", "title=GroupA")
        HostFile("scenegroups/1.txt", "title=GroupB")
        Using form As New DaltaRio.SceneGroupMaintenanceForm()
            form.Show()
            ' Copies the current group (0, per state.txt), then pastes it over group 1, which
            ' raises one confirmation.
            Member(Of ToolStripButton)(form, "btnCopy").PerformClick()
            Member(Of FZ_CustomControl.SceneGroupListBox)(form, "lstSceneGroup").SceneGroupNo = 1
            Assert.Single(WithDialogs(Sub() Member(Of ToolStripButton)(form, "btnPaste").PerformClick(), Answer(DialogResult.Yes)))
            Assert.Equal("GroupA", HostData.Value("scenegroups/1.txt", "title"))
        End Using
        Using form As New DaltaRio.SceneGroupSwitchForm()
            form.Show()
            Member(Of FZ_CustomControl.SceneGroupComboBox)(form, "cmbSceneGroup").SceneGroupNo = 1
            ' Unchecking the save option makes the switch write 0 to the system setting
            ' Measure/SceneGroupSave, while sceneGroupNo in state.txt still becomes 1.
            Member(Of CheckBox)(form, "chkSaveSceneGroup").Checked = False
            Member(Of Button)(form, "btnOK").PerformClick()
            Assert.Equal(DialogResult.OK, form.DialogResult)
        End Using
        Assert.Equal("1", HostData.Value("state.txt", "sceneGroupNo"))
        Assert.Equal("0", HostData.Value("system.txt", "Measure/SceneGroupSave"))
    End Sub

    <Fact>
    Public Sub RegisteredImagesOfTheSceneAreListedAndItsFolderIsChosen()
        TwoScenes()
        Dim root As String = DaltaRio.RegisteredImage.GetRegisteredImageRoot()
        HostFile(Path.Combine(root, "Scene000", "a.bmp"), "x")
        HostFile(Path.Combine(root, "Scene000", "note.txt"), "x")
        HostFile(Path.Combine(root, "Other", "b.png"), "x")
        HostFile(Path.Combine(root, "Other", "c.bmp"), "x")
        ' The Kept.bfz folder is not offered as an image subfolder; only Other and Scene000 appear
        ' after the root entry.
        Directory.CreateDirectory(Path.Combine(root, "Kept.bfz"))
        Using form As New DaltaRio.RegisteredImageListForm()
            form.Show()
            Dim list As ListView = Member(Of ListView)(form, "lstImage")
            ' Scene 0 uses Scene000, where only a.bmp counts; note.txt is not listed.
            Assert.Equal(1, list.VirtualListSize)
            WithDialogs(Sub() Member(Of Object)(form, "btnSetRegImgDir").PerformClick(),
                        Sub(f)
                            Dim folders As ListView = Member(Of ListView)(f, "lstSceneSubDir")
                            ' The first row stands for the image root itself; the subfolders
                            ' follow it, compared after sorting.
                            Assert.Equal("(..\RegisteredImage)", folders.Items(0).Text)
                            Assert.Equal(New String() {"Other", "Scene000"}, folders.Items.Cast(Of ListViewItem)().Skip(1).Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray())
                            folders.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Other").Selected = True
                            Member(Of Button)(f, "btnOk").PerformClick()
                        End Sub)
            Assert.Equal("Other", DaltaRio.RegisteredImage.GetRegisteredSubDir(0))
            ' After switching to Other, both b.png and c.bmp are listed, so PNG and BMP files both
            ' count.
            Assert.Equal(2, list.VirtualListSize)

            ' A picked image file is registered under the name given.
            HostFile(Path.Combine("pick", "leaf.bmp"), "x")
            ' Adding an image raises the file picker and then a name prompt. The file is stored
            ' under the given name with the picked file's extension, Leaf.bmp.
            WithDialogs(Sub() Member(Of Object)(form, "btnAddFileImage").PerformClick(),
                        PickFile(Path.Combine(HostData.Folder(), "pick"), "leaf.bmp"),
                        Sub(f)
                            Member(Of TextBox)(f, "txtString").Text = "Leaf"
                            Member(Of Button)(f, "btnOk").PerformClick()
                        End Sub)
            Assert.True(File.Exists(Path.Combine(root, "Other", "Leaf.bmp")))
            Assert.Equal(3, list.VirtualListSize)
        End Using
    End Sub
#End Region

#Region "Flow diagram"
    ''' <summary>The diagram's unit boxes by their text, with the grid cell (column, row) each sits in.</summary>
    Private Shared Function DiagramCells(ByVal diagram As TableLayoutPanel) As Dictionary(Of String, Point)
        Dim cells As New Dictionary(Of String, Point)
        For Each part As Control In diagram.Controls
            Dim cell As TableLayoutPanelCellPosition = diagram.GetCellPosition(part)
            ' Each diagram part carries a TreeNode in its Tag, and its text such as "1.Loop" is
            ' the key. A repeated text would make Add throw; the closing dummy part has empty text
            ' and appears once.
            cells.Add(CType(part.Tag, TreeNode).Text, New Point(cell.Column, cell.Row))
        Next
        Return cells
    End Function

    ''' <summary>The lines of the diagram as "source > destination (type)".</summary>
    Private Shared Function DiagramLines(ByVal diagram As TableLayoutPanel) As List(Of String)
        Dim lines As New List(Of String)
        ' Parts and connections are read with late binding (As Object), through their Connection,
        ' Source, Destination and ConnectType members.
        For Each part As Object In diagram.Controls
            For Each line As Object In part.Connection
                lines.Add(String.Format("{0} > {1} ({2})", CType(line.Source.Tag, TreeNode).Text, CType(line.Destination.Tag, TreeNode).Text, line.ConnectType))
            Next
        Next
        Return lines
    End Function

    Private Shared Function OpenDiagram(ByVal editor As DaltaRio.MainFormPresenter) As TableLayoutPanel
        Dim diagram As DaltaRio.FlowDiagramPresenter = Member(Of DaltaRio.FlowDiagramPresenter)(editor, "m_flowDiagramPresenter")
        ' Shows the flow diagram over the editor; DoEvents lets the layout finish before cells are
        ' read.
        diagram.ShowForm(editor.View)
        Application.DoEvents()
        Return Member(Of TableLayoutPanel)(diagram.View, "ufwFlow")
    End Function

    <Fact>
    Public Sub TheDiagramLaysBlocksOutFromTheUnitsAndItsCaptureIsSaved()
        HostData.Fresh()
        HostFile("state.txt", "sceneNo=0")
        SceneUnit(0, 0, "Calculation", "Calc")
        ' Per the SceneUnit note, i:8 gives the last unit of a block: the Loop at unit 1 spans
        ' units 1 to 4, and expand=1 shows its body.
        SceneUnit(0, 1, "Loop", "Loop", "i:8=4", "d:expand=1")
        SceneUnit(0, 2, "Wait", "Pause")
        SceneUnit(0, 3, "LoopExit", "Exit")
        SceneUnit(0, 4, "LoopEnd", "LoopEnd")
        SceneUnit(0, 5, "Select", "Select", "i:8=10", "d:expand=1")
        SceneUnit(0, 6, "SelectCase", "Case0", "i:8=7", "d:expand=1")
        SceneUnit(0, 7, "Calculation", "CalcA")
        SceneUnit(0, 8, "SelectCase", "Case1", "i:8=9", "d:expand=1")
        SceneUnit(0, 9, "Wait", "PauseB")
        SceneUnit(0, 10, "SelectEnd", "SelectEnd")
        SceneUnit(0, 11, "Parallelize", "Par", "i:8=13", "d:expand=1")
        SceneUnit(0, 12, "ParallelizeTask", "Task", "i:8=12")
        SceneUnit(0, 13, "ParallelizeEnd", "ParEnd")
        SceneUnit(0, 14, "MultiImaging", "Multi", "i:8=17", "d:expand=1")
        SceneUnit(0, 15, "MultiImagingTask", "MTask", "i:8=16", "d:expand=1")
        SceneUnit(0, 16, "Calculation", "CalcM")
        SceneUnit(0, 17, "MultiImagingEnd", "MultiEnd")
        Using editor As DaltaRio.MainFormPresenter = OpenEditor()
            Dim diagram As TableLayoutPanel = OpenDiagram(editor)
            Dim cells As Dictionary(Of String, Point) = DiagramCells(diagram)
            ' Blocks step their bodies one column right: Loop sits at (0,1), its body units 2 and
            ' 3 at column 1 on rows 2 and 3, and LoopEnd returns to column 0 on row 4.
            Assert.Equal(New Point(0, 1), cells("1.Loop"))
            Assert.Equal(New Point(1, 2), cells("2.Pause"))
            Assert.Equal(New Point(1, 3), cells("3.Exit"))
            Assert.Equal(New Point(0, 4), cells("4.LoopEnd"))
            Assert.Equal(New Point(1, 6), cells("6.Case0"))
            Assert.Equal(New Point(1, 7), cells("7.CalcA"))
            ' Select cases sit side by side: Case0 at (1,6) and Case1 at (2,6), each with its body
            ' below. SelectEnd follows the taller case at (0,8).
            Assert.Equal(New Point(2, 6), cells("8.Case1"))
            Assert.Equal(New Point(0, 8), cells("10.SelectEnd"))
            Assert.Equal(New Point(1, 10), cells("12.Task"))
            Assert.Equal(New Point(0, 11), cells("13.ParEnd"))
            ' A multi-imaging task's body stays in the task's column: MTask at (1,13) and CalcM at
            ' (1,14), then MultiEnd at (0,15). The empty-text dummy closes the diagram at (0,16).
            Assert.Equal(New Point(1, 14), cells("16.CalcM"))
            Assert.Equal(New Point(0, 15), cells("17.MultiEnd"))
            Assert.Equal(New Point(0, 16), cells(""))

            Dim lines As List(Of String) = DiagramLines(diagram)
            ' Connections carry a type: the loop's back edge is Branch, Exit to LoopEnd is Break,
            ' task edges are Parallel, and the last unit links Normal to the dummy, whose text is
            ' empty.
            Assert.Contains("4.LoopEnd > 1.Loop (Branch)", lines)
            Assert.Contains("3.Exit > 4.LoopEnd (Break)", lines)
            Assert.Contains("5.Select > 8.Case1 (Branch)", lines)
            Assert.Contains("7.CalcA > 10.SelectEnd (Normal)", lines)
            Assert.Contains("11.Par > 12.Task (Parallel)", lines)
            Assert.Contains("14.Multi > 15.MTask (Parallel)", lines)
            Assert.Contains("17.MultiEnd >  (Normal)", lines)

            WithDialogs(Sub() Member(Of ToolStripButton)(diagram.FindForm(), "btnCapture").PerformClick(), PickFile(HostData.Folder(), "flow.png"))
            Using saved As New Bitmap(Path.Combine(HostData.Folder(), "flow.png"))
                ' The captured PNG has the panel's size.
                Assert.Equal(diagram.Size, saved.Size)
            End Using
            editor.View.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EachUnitBecomesTheItemOfItsIdentAndACollapsedBlockIsStepped()
        HostData.Fresh()
        HostFile("state.txt", "sceneNo=0")
        ' Item idents are matched without regard to case: "loop" and "LOOPEND" still become a
        ' LoopBlock and a LoopEnd.
        SceneUnit(0, 0, "loop", "Open", "i:8=2", "d:expand=1")
        SceneUnit(0, 1, "Wait", "Inside")
        SceneUnit(0, 2, "LOOPEND", "End")
        ' A block with expand=0 is collapsed: its body unit Hidden gets no part, and the block
        ' takes one row, so Calc follows at (0,4).
        SceneUnit(0, 3, "Loop", "Shut", "i:8=5", "d:expand=0")
        SceneUnit(0, 4, "Wait", "Hidden")
        SceneUnit(0, 5, "LoopEnd", "ShutEnd")
        SceneUnit(0, 6, "Calculation", "Calc")
        Using editor As DaltaRio.MainFormPresenter = OpenEditor()
            Dim diagram As TableLayoutPanel = OpenDiagram(editor)
            Dim kinds As Dictionary(Of String, String) = diagram.Controls.Cast(Of Control)().ToDictionary(Function(p) CType(p.Tag, TreeNode).Text, Function(p) p.Tag.GetType().Name)
            Assert.Equal("LoopBlock", kinds("0.Open"))
            Assert.Equal("Item", kinds("1.Inside"))
            Assert.Equal("LoopEnd", kinds("2.End"))
            Assert.Equal("LoopBlock", kinds("3.Shut"))
            Assert.Equal("Item", kinds("6.Calc"))
            Assert.Equal("Dummy", kinds(""))
            Assert.False(kinds.ContainsKey("4.Hidden"))
            Assert.Equal(New Point(0, 4), DiagramCells(diagram)("6.Calc"))
            editor.View.Close()
        End Using
    End Sub
#End Region

#Region "Linked units and the other dialogs"
    ''' <summary>Unit 0 reads SC.LIMIT& and writes SY.TOTAL&; unit 1 reads SC.GONE&, which no longer exists. Returns the item's file.</summary>
    Private Shared Function LinkedUnits() As String
        HostData.Fresh()
        HostFile("state.txt", "sceneNo=0")
        ' Scene 0 declares LIMIT& and the system file declares TOTAL&; GONE& is declared nowhere,
        ' so unit 1's link points to a missing variable.
        HostFile("scenes/0/scene.txt", "sceneTitle=Linked", "variableListEx=LIMIT&:RW::0")
        HostFile("system.txt", "Macro_SY/variableListEx=TOTAL&:RW::0")
        SceneUnit(0, 0, "T061Link", "Meas", "d:inputAssignment=threshold:SC.LIMIT&", "d:outputAssignment=count:SY.TOTAL&")
        SceneUnit(0, 1, "T061Link", "Meas2", "d:inputAssignment=threshold:SC.GONE&")
        Dim itemFile As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), "T061Link_UnitData.xml")
        ' The item definition marks threshold as an input parameter that can be edited and count
        ' as an output. The file is returned so the caller can delete it in Finally whatever the
        ' outcome.
        File.WriteAllText(itemFile, "<?xml version=""1.0"" encoding=""utf-8""?><Reference><UNITDATA><threshold InputParam=""1"" EditableList=""1"" /><count OutputParam=""1"" /></UNITDATA></Reference>")
        Return itemFile
    End Function

    <Fact>
    Public Sub LinkedUnitsAreListedByTheVariablesTheyUse()
        Dim itemFile As String = LinkedUnits()
        Try
            Using editor As DaltaRio.MainFormPresenter = OpenEditor()
                Dim links As DaltaRio.LinkUnitPresenter = Member(Of DaltaRio.LinkUnitPresenter)(editor, "m_linkUnitPresenter")
                links.ShowForm(editor.View)
                Dim tree As TreeView = Member(Of TreeView)(links.View, "treeLinkdData")
                ' Keys are node texts up to and including the first '&', for example "SC.LIMIT&".
                ' A text without '&' gives IndexOf -1, so Substring(0, 0) returns an empty key.
                Dim nodes As Dictionary(Of String, TreeNode) = tree.Nodes.Cast(Of TreeNode)().ToDictionary(Function(n) n.Text.Substring(0, n.Text.IndexOf("&") + 1))
                Assert.Equal("0.Meas", nodes("SC.LIMIT&").Nodes(0).Text)
                Assert.Equal("0.Meas", nodes("SY.TOTAL&").Nodes(0).Text)
                Assert.Equal("1.Meas2", nodes("SC.GONE&").Nodes(0).Text)
                ' The variable that no longer exists is shown in red; variables that still exist
                ' are not.
                Assert.Equal(Color.Red, nodes("SC.GONE&").ForeColor)
                Assert.NotEqual(Color.Red, nodes("SC.LIMIT&").ForeColor)
                ' JumpUnitNo selects that unit in the editor.
                links.JumpUnitNo(1)
                Assert.Equal(1, editor.SelectedUnitNo)
                ' Closing offers to drop the link to the missing variable.
                Assert.Single(WithDialogs(AddressOf editor.View.Close, Answer(DialogResult.No)))
            End Using
        Finally
            File.Delete(itemFile)
        End Try
    End Sub

    <Fact>
    Public Sub UnitAvailabilityIsWrittenOnOkOnly()
        Dim itemFile As String = LinkedUnits()
        Try
            Using form As New DaltaRio.UnitAvailabilityForm(0)
                form.Show()
                Member(Of CheckBox)(form, "chkInputVariable").Checked = True
                ' Cancel writes nothing, so no editableData:0 entry is added.
                Member(Of Button)(form, "btnCancel").PerformClick()
            End Using
            Assert.Null(HostData.Value("scenes/0/scene.txt", "editableData:0"))
            Using form As New DaltaRio.UnitAvailabilityForm(0)
                form.Show()
                Member(Of CheckBox)(form, "chkInputVariable").Checked = True
                Member(Of Button)(form, "btnOk").PerformClick()
            End Using
            ' OK with the input box checked stores the input assignment name as the scene's first
            ' editable entry.
            Assert.Equal("inputAssignment", HostData.Value("scenes/0/scene.txt", "editableData:0"))
        Finally
            File.Delete(itemFile)
        End Try
    End Sub

    <Fact>
    Public Sub CheckedFigureGroupsAreMovedTogether()
        HostData.Fresh()
        HostFile("state.txt", "sceneNo=0")
        HostFile("text/T061FigA.txt", "FigureInfo=Region 0;Mask 1")
        HostFile("text/T061FigB.txt", "FigureInfo=Region 0")
        ' A box: header (one figure, 24 bytes), type word, x1, y1, x2, y2.
        SceneUnit(0, 0, "T061FigA", "A", "f0=0,65560,2,100,100,200,180", "f1=0,65560,2,10,10,20,20")
        SceneUnit(0, 1, "T061FigB", "B", "f0=0,65560,2,300,300,350,350")
        Using form As New DaltaRio.ChangeAllFigureLocateForm()
            form.Show()
            Dim groups As ListView = Member(Of ListView)(form, "lstViewFigureGroupList")
            ' Each row shows "unitNo:title" and "figureIndex:name", with the names taken from the
            ' item's FigureInfo split at ';'. Unit A gives two rows and unit B one.
            Assert.Equal(New String() {"0:A|0:Region", "0:A|1:Mask", "1:B|0:Region"}, groups.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & "|" & i.SubItems(2).Text).ToArray())
            groups.Items(0).Checked = True
            groups.Items(2).Checked = True
            ' Only unit A's Region and unit B's Region are checked; Move opens the offset control,
            ' set to 20 across and 10 down.
            Member(Of Button)(form, "btnMove").PerformClick()
            Dim offset As FZ_CustomControl.PointSetControl = Member(Of FZ_CustomControl.PointSetControl)(form, "PointSetControl")
            offset.PositionX = 20
            offset.PositionY = 10
            Member(Of Button)(form, "btnOK").PerformClick()
        End Using
        ' The offset is added to x1, y1, x2 and y2, and the leading fields are kept:
        ' 100,100,200,180 becomes 120,110,220,190. Unchecked f1 is unchanged, and unit B's
        ' 300,300,350,350 becomes 320,310,370,360.
        Assert.Equal("0,65560,2,120,110,220,190", HostData.Value("scenes/0/unit0.txt", "f0"))
        Assert.Equal("0,65560,2,10,10,20,20", HostData.Value("scenes/0/unit0.txt", "f1"))
        Assert.Equal("0,65560,2,320,310,370,360", HostData.Value("scenes/0/unit1.txt", "f0"))
    End Sub

    <Fact>
    Public Sub APackageWithAPasswordOpensOnlyWithIt()
        HostData.Fresh()
        Dim packages As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FznPackage)
        Directory.CreateDirectory(Path.Combine(packages, "PkgA"))
        Directory.CreateDirectory(Path.Combine(packages, "PkgB"))
        File.WriteAllText(Path.Combine(packages, "PkgA", "password.txt"), "secret")
        Using form As New DaltaRio.PackageSelectForm("PkgA")
            form.Show()
            Dim list As ListView = Member(Of ListView)(form, "lstPackage")
            ' The list starts with an empty entry, then the package folders. PkgA, passed to the
            ' constructor, is preselected, and its password file enables the password box.
            Assert.Equal(New String() {"", "PkgA", "PkgB"}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
            Assert.True(Member(Of MaskedTextBox)(form, "txtPassword").Enabled)
            Member(Of MaskedTextBox)(form, "txtPassword").Text = "guess"
            ' A wrong password shows one message, answered OK, and the form does not close with
            ' OK.
            Assert.Single(WithDialogs(Sub() Member(Of Button)(form, "btnOk").PerformClick(), Answer(DialogResult.OK)))
            Assert.NotEqual(DialogResult.OK, form.DialogResult)
            Member(Of MaskedTextBox)(form, "txtPassword").Text = "secret"
            Member(Of Button)(form, "btnOk").PerformClick()
            Assert.Equal(DialogResult.OK, form.DialogResult)
            Assert.Equal(Path.Combine(packages, "PkgA"), form.SelectedPackagePath)
        End Using
    End Sub

    <Fact>
    Public Sub APackageWithoutAPasswordOpensWhateverWasTypedForAnother()
        HostData.Fresh()
        Dim packages As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FznPackage)
        Directory.CreateDirectory(Path.Combine(packages, "PkgA"))
        Directory.CreateDirectory(Path.Combine(packages, "PkgB"))
        File.WriteAllText(Path.Combine(packages, "PkgA", "password.txt"), "secret")
        Using form As New DaltaRio.PackageSelectForm("PkgA")
            form.Show()
            Member(Of MaskedTextBox)(form, "txtPassword").Text = "guess"
            Dim list As ListView = Member(Of ListView)(form, "lstPackage")
            list.Items(1).Selected = False
            list.Items(2).Selected = True
            ' Selecting PkgB, which has no password file, disables the password box, so OK accepts
            ' without a message whatever was typed.
            Assert.False(Member(Of MaskedTextBox)(form, "txtPassword").Enabled)
            Assert.Empty(WithDialogs(Sub() Member(Of Button)(form, "btnOk").PerformClick(), Answer(DialogResult.OK)))
            Assert.Equal(DialogResult.OK, form.DialogResult)
            Assert.Equal(Path.Combine(packages, "PkgB"), form.SelectedPackagePath)
        End Using
    End Sub

    <Fact>
    Public Sub ToolsNotInTheProgramFolderShowTheErrorOfTheEntry()
        HostData.Fresh()
        ' The view is built but never shown. Each menu handler is called through reflection with a
        ' null sender, and each raises exactly one message, answered OK.
        Using editor As New DaltaRio.MainFormPresenter(New DaltaRio.Model(), DaltaRio.Program.Mode.Normal, Nothing)
            editor.SetView(New DaltaRio.MainFormView())
            For Each entry As String In {"menuSceneTemplate_Click", "menuBaseSystemVariable_Click", "menuMacroLibrary_Click", "menuLayoutGallery_Click", "menuDialogGallery_Click"}
                Dim handler As MethodInfo = editor.View.GetType().GetMethod(entry, Members)
                Assert.Single(WithDialogs(Sub() handler.Invoke(editor.View, New Object() {Nothing, EventArgs.Empty}), Answer(DialogResult.OK)))
            Next
            ' The view is disposed directly, as it was never shown to be closed.
            editor.View.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub TheProgressWindowClosesWithTheWorkersResult()
        For Each success As Boolean In {True, False}
            Dim worker As New ComponentModel.BackgroundWorker()
            ' The worker hands its argument back as the result's bRet; the form is given success
            ' as the value the run should report.
            AddHandler worker.DoWork, Sub(s, e) e.Result = New DaltaRio.ProgressForm.Result() With {.bRet = CBool(e.Argument)}
            Using form As New DaltaRio.ProgressForm(worker, success)
                ' ShowDialog returns OK when the worker's result is True and Cancel when it is
                ' False.
                Assert.Equal(If(success, DialogResult.OK, DialogResult.Cancel), form.ShowDialog())
            End Using
        Next
    End Sub

    <Fact>
    Public Sub MessagesShowTheirDetailAndPicturesTheirImage()
        HostData.Fresh()
        Dim detail As String = Nothing
        ' The detail text passed to ShowMessageDialog appears in the dialog's detail box. Clicking
        ' Yes closes it, so the single handled form reports Yes.
        Assert.Equal(DialogResult.Yes, WithDialogs(Sub() DaltaRio.MessageDialogEx.ShowMessageDialog(Nothing, "Text", "Title", "Line 1", MessageBoxButtons.YesNo, MessageBoxIcon.Question),
                                                   Sub(f)
                                                       detail = Member(Of TextBox)(f, "txtDetail").Text
                                                       Member(Of Button)(f, "btnYes").PerformClick()
                                                   End Sub).Single().DialogResult)
        Assert.Equal("Line 1", detail)

        Dim file As String = Path.Combine(HostData.Folder(), "p.png")
        Using bmp As New Bitmap(120, 80)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Using form As New DaltaRio.PictureForm(file, "Picture")
            ' The picture form sizes its client area to the image, 120 by 80 here.
            Assert.Equal(New Size(120, 80), form.ClientSize)
            Assert.NotNull(Member(Of PictureBox)(form, "picMain").Image)
        End Using
    End Sub
#End Region

End Class
