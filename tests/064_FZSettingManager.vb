Imports System.IO
Imports Xunit

''' <summary>
''' Each test builds a fresh host folder, opens the settings manager form, drives its controls by
''' name, then checks the files the save or load left on disk.
''' </summary>
Public Class T064_FZSettingManager
    ''' <summary>A host with two scene group files and one QuickAccess folder.</summary>
    Private Shared Function Host() As String
        ' Tests that read or write scene groups or QuickAccess depend on this layout: two scene
        ' group files, a qa folder holding note.txt, and the common setting file that points at
        ' qa.
        Dim dir As String = HostData.Fresh()
        Directory.CreateDirectory(Path.Combine(dir, "fz", "fzPath_TSDataDirect_"))
        File.WriteAllText(Path.Combine(dir, "fz", "fzPath_TSDataDirect_", "SceneGroup0.scg"), "g0")
        File.WriteAllText(Path.Combine(dir, "fz", "fzPath_TSDataDirect_", "SceneGroup1.scg"), "g1")
        Directory.CreateDirectory(Path.Combine(dir, "qa"))
        File.WriteAllText(Path.Combine(dir, "qa", "note.txt"), "qa")
        Directory.CreateDirectory(Path.Combine(dir, "fz", "User", "CommonData"))
        ' The entry qa1=<qa folder>,Images is what the save test later finds as the tree node
        ' tagged "<qa1>", and the load tests expect this same qa folder to be replaced.
        File.WriteAllText(Path.Combine(dir, "fz", "User", "CommonData", "CommonSetting.ini"), "[QuickAccess]" & vbLf & "qa1=" & Path.Combine(dir, "qa") & ",Images" & vbLf)
        Return dir
    End Function

    ''' <summary>
    ''' Controls.Find with True searches nested containers too; indexing (0) throws
    ''' IndexOutOfRangeException when no control has the name, and CType throws when the control is
    ''' of another type.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Clicks the button; each dialog it opens is closed (Cancel) and its type noted; the progress window is left open.</summary>
    Private Shared Function Click(ByVal f As Form, ByVal button As String) As List(Of String)
        ' The snapshot limits closing to forms that the click opens, so the test form itself and
        ' any earlier windows stay open.
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim shown As New List(Of String)
        ' PerformClick runs synchronously, so a ShowDialog inside it would block the test; the
        ' modal loop still pumps messages, so this timer's Tick fires inside it and closes every
        ' new modal form about every 200 ms. Non-modal windows fail the Modal filter and stay
        ' open.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not before.Contains(x)).ToList().ForEach(Sub(x)
                                                                                                                                                      shown.Add(x.GetType().Name)
                                                                                                                                                      x.Close()
                                                                                                                                                  End Sub)
        closer.Start()
        Find(Of Button)(f, button).PerformClick()
        ' Stopping only after PerformClick returns keeps the closer active for dialogs opened one
        ' after another. The returned names follow closing order, and a type shown twice appears
        ' twice.
        closer.Stop()
        closer.Dispose()
        Return shown
    End Function

    ''' <summary>
    ''' Depth-first, parent before children; returns the first node whose Tag equals the string, or
    ''' Nothing when none matches. Equals(Object, Object) compares by value, so a String Tag with
    ''' the same text matches.
    ''' </summary>
    Private Shared Function Node(ByVal nodes As TreeNodeCollection, ByVal tag As String) As TreeNode
        For Each n As TreeNode In nodes
            If Equals(n.Tag, tag) Then Return n
            Dim found As TreeNode = Node(n.Nodes, tag)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub SaveWritesTheProjectInfoAndADataFolderPerCheckedSet()
        Dim dir As String = Host()
        Dim save As String = Path.Combine(dir, "projects")
        Directory.CreateDirectory(save)
        Using f As New FZ_SettingManager.FZ_SettingManagerForm()
            f.Show()
            Find(Of FZ_CustomControl.FolderBrowser)(f, "fldSaveFileName").FolderName = save
            Find(Of FZ_CustomControl.SoftKeyboard)(f, "skbPrcjectName").TextString = "P1"
            ' The comment's CRLF is expected back in ProjectInfo.ini as the text "/n" (see the
            ' first assertion below).
            Find(Of FZ_CustomControl.SoftKeyboard)(f, "skbComment").TextString = "first" & vbCrLf & "project"
            ' The standard template checks the scene groups; the QuickAccess entry is checked here.
            Node(Find(Of TreeView)(f, "tvSaveSetting").Nodes, "<qa1>").Checked = True
            ' Dialogs raised by the save are cancelled and their names ignored; the progress
            ' window is not modal, so it is left to the form.
            Click(f, "btnSave")
        End Using
        Dim project As String = Path.Combine(save, "P1")
        Assert.Equal("first/nproject", HostData.Value(Path.Combine(project, "ProjectInfo.ini"), "Comment"))
        ' The scene group set is expected in Data0, and its Root holds copies of the host's
        ' SceneGroup files.
        Assert.Equal("DATAINFO.Scene.SceneGroup", HostData.Value(Path.Combine(project, "Data0", "DataSetting.ini"), "NameIdent"))
        Assert.Equal("g1", File.ReadAllText(Path.Combine(project, "Data0", "Root", "SceneGroup1.scg")))
        ' The QuickAccess set's number is not fixed; Single fails the test if no Data folder, or
        ' more than one, carries this NameIdent.
        Dim qa As String = Directory.GetDirectories(project, "Data*").Single(Function(d) HostData.Value(Path.Combine(d, "DataSetting.ini"), "NameIdent") = "DATAINFO.QuickAccess.<qa1>")
        ' For the QuickAccess set, the folder is expected under Root\QuickAccess, and DeleteFiles
        ' names that folder rather than a file pattern.
        Assert.Equal("QuickAccess", HostData.Value(Path.Combine(qa, "DataSetting.ini"), "DeleteFiles"))
        Assert.Equal("qa", File.ReadAllText(Path.Combine(qa, "Root", "QuickAccess", "note.txt")))
        ' The set holds a copy of the common setting file that names its folder.
        Assert.Contains("qa1=", File.ReadAllText(Path.Combine(qa, "Root", "CommonSetting.ini")))
    End Sub

    ''' <summary>A project of scene group data and a QuickAccess folder, as a save writes it.</summary>
    Private Shared Function WriteProject(ByVal dir As String, ByVal ParamArray dataNos() As Integer) As String
        ' dataNos(0) gets the scene group set and dataNos(1) the QuickAccess set, so at least two
        ' numbers are needed. Every number gets a Root\QuickAccess folder, but only those two get
        ' a DataSetting.ini.
        Dim project As String = Path.Combine(dir, "P2")
        Directory.CreateDirectory(project)
        File.WriteAllText(Path.Combine(project, "ProjectInfo.ini"), "[Parameter]" & vbLf & "Name=P2" & vbLf)
        For Each no As Integer In dataNos
            Directory.CreateDirectory(Path.Combine(project, "Data" & no, "Root", "QuickAccess"))
        Next
        File.WriteAllText(Path.Combine(project, "Data" & dataNos(0), "DataSetting.ini"), "[Parameter]" & vbLf & "NameIdent=DATAINFO.Scene.SceneGroup" & vbLf &
                          "DestinationDirectory=DataStoragePath" & vbLf & "CopyMode=1" & vbLf & "DeleteFiles=SceneGroup*.scg" & vbLf)
        ' SceneGroup5 does not exist on the host, so finding it there after a load proves that the
        ' copy back happened.
        File.WriteAllText(Path.Combine(project, "Data" & dataNos(0), "Root", "SceneGroup5.scg"), "g5")
        File.WriteAllText(Path.Combine(project, "Data" & dataNos(1), "DataSetting.ini"), "[Parameter]" & vbLf & "NameIdent=DATAINFO.QuickAccess.<qa1>" & vbLf &
                          "DestinationDirectory=QuickAccess" & vbLf & "CopyMode=1" & vbLf & "DeleteFiles=QuickAccess" & vbLf)
        File.WriteAllText(Path.Combine(project, "Data" & dataNos(1), "Root", "QuickAccess", "saved.txt"), "saved")
        Return project
    End Function

    <Fact>
    Public Sub LoadShowsTheProjectsSetsAndCopiesThemBack()
        Dim dir As String = Host()
        ' Sets 0 and 1 are consecutive, so the load finds no gap.
        Dim project As String = WriteProject(dir, 0, 1)
        Using f As New FZ_SettingManager.FZ_SettingManagerForm()
            f.Show()
            Find(Of FZ_CustomControl.FolderBrowser)(f, "fldReadFileName").FolderName = project
            ' The read tree is refreshed explicitly after the folder is set, before its nodes are
            ' inspected.
            f.UpdateReadDataTree()
            Assert.NotNull(Node(Find(Of TreeView)(f, "tvReadSetting").Nodes, "SceneGroup"))
            ' Only the absence of ReadErrorForm is checked; any other modal the load shows is
            ' cancelled by Click.
            Assert.Empty(Click(f, "btnLoad").Where(Function(t) t = "ReadErrorForm"))
        End Using
        ' DestinationDirectory=DataStoragePath is expected to land in fz\fzPath_TSDataDirect_. The
        ' QuickAccess check below needs note.txt gone and only saved.txt left.
        Assert.Equal("g5", File.ReadAllText(Path.Combine(dir, "fz", "fzPath_TSDataDirect_", "SceneGroup5.scg")))
        ' The QuickAccess folder is replaced by the project's copy.
        Assert.Equal(New String() {"saved.txt"}, Directory.GetFiles(Path.Combine(dir, "qa")).Select(Function(p) Path.GetFileName(p)).ToArray())
    End Sub

    <Fact>
    Public Sub LoadStopsAtAMissingDataFolderWhenTheErrorIsCancelled()
        Dim dir As String = Host()
        ' With sets 0 and 2, Data1 is missing. The asserts below expect Data0 to be copied before
        ' the error, while the QuickAccess set in Data2 is never applied, so note.txt survives.
        Dim project As String = WriteProject(dir, 0, 2)
        Using f As New FZ_SettingManager.FZ_SettingManagerForm()
            f.Show()
            Find(Of FZ_CustomControl.FolderBrowser)(f, "fldReadFileName").FolderName = project
            ' Cancelling ReadErrorForm is the only dialog the load shows here.
            Assert.Equal(New String() {"ReadErrorForm"}, Click(f, "btnLoad").ToArray())
        End Using
        Assert.True(File.Exists(Path.Combine(dir, "fz", "fzPath_TSDataDirect_", "SceneGroup5.scg")))
        Assert.True(File.Exists(Path.Combine(dir, "qa", "note.txt")))
    End Sub

    <Fact>
    Public Sub ANameWithAReservedCharacterIsRefused()
        Dim dir As String = Host()
        Using f As New FZ_SettingManager.FZ_SettingManagerForm()
            f.Show()
            Find(Of FZ_CustomControl.FolderBrowser)(f, "fldSaveFileName").FolderName = dir
            ' ':' is reserved in Windows file names, so the only modal is a MessageDialog, and no
            ' project folder is created.
            Find(Of FZ_CustomControl.SoftKeyboard)(f, "skbPrcjectName").TextString = "a:b"
            Assert.Equal(New String() {"MessageDialog"}, Click(f, "btnSave").ToArray())
        End Using
        Assert.False(Directory.Exists(Path.Combine(dir, "a:b")))
    End Sub

    <Fact>
    Public Sub TemplatesAreDeletedUntilOneIsLeftAndInitializeRestoresThem()
        ' No Host() is needed here, because only the form's built-in templates are used.
        HostData.Fresh()
        Using f As New FZ_SettingManager.FZ_SettingManagerForm()
            f.Show()
            Dim combo As ComboBox = Find(Of ComboBox)(f, "cmbTemplate")
            Dim tree As TreeView = Find(Of TreeView)(f, "tvSaveSetting")
            ' With two templates, the first delete leaves "1.Scene groups", whose tree has
            ' CustomBlock unchecked; deleting the last one is refused with a MessageDialog.
            Click(f, "btnTemplateDelete")
            Assert.Equal(New Object() {"1.Scene groups"}, combo.Items.Cast(Of Object)().ToArray())
            Assert.False(Node(tree.Nodes, "CustomBlock").Checked)
            Assert.Equal(New String() {"MessageDialog"}, Click(f, "btnTemplateDelete").ToArray())
            ' Initializing restores both templates, and the selected one checks CustomBlock again.
            Click(f, "btnTemplateInit")
            Assert.Equal(2, combo.Items.Count)
            Assert.True(Node(tree.Nodes, "CustomBlock").Checked)
        End Using
    End Sub
End Class
