Imports System.IO
Imports Xunit

Public Class T077_MasterScnEdit
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Answers the next confirmation with its button that gives result (closes it if it has none) while the code waits on it.</summary>
    Private Shared Function Answer(ByVal result As DialogResult) As Timer
        ' The timer polls every 50 ms for a visible ConfirmForm and stops itself before answering,
        ' so it answers exactly one confirmation. The caller's Using disposes the timer after the
        ' click returns.
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim f As Form = Application.OpenForms.OfType(Of FZ_PanDASupport.ConfirmForm)().FirstOrDefault()
                                   ' A ConfirmForm may already be in OpenForms before it is
                                   ' visible, so the answer waits until it is shown.
                                   If f Is Nothing OrElse Not f.Visible Then Return
                                   timer.Stop()
                                   ' Only buttons one level below the form's direct children are
                                   ' searched, and the first whose DialogResult matches is
                                   ' clicked.
                                   Dim b As Button = f.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of Button)().FirstOrDefault(Function(x) x.DialogResult = result)
                                   If b Is Nothing Then f.Close() Else b.PerformClick()
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>Scene 0 is the working scene with the given macro, scene 3 a master scene; two default scene names are set.</summary>
    Private Shared Function Scenes(ByVal macro As String) As String
        Dim dir As String = HostData.Fresh()
        ' There are four scenes, and scene 0 is the working one. Scene 3 gets a unit titled
        ' Master, and Macro_IO lists two default names, the second of which is "Other.scn".
        File.WriteAllLines(Path.Combine(dir, "state.txt"), {"sceneNo=0", "sceneGroupNo=0", "sceneCount=4"})
        HostData.Unit(0, "Camera", "Work")
        File.WriteAllText(Path.Combine(dir, "scenes", "0", "macro.mcr"), macro)
        Directory.CreateDirectory(Path.Combine(dir, "scenes", "3"))
        File.WriteAllLines(Path.Combine(dir, "scenes", "3", "unit0.txt"), {"itemIdent=Search", "title=Master"})
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"Macro_IO/DefaultScene_Count&=2", "Macro_IO/DefaultScene_FileName$(0)=Default0.scn", "Macro_IO/DefaultScene_FileName$(1)=Other.scn"})
        Return dir
    End Function

    <Fact>
    Public Sub AMasterSceneIsEditedInTheWorkingSceneAndSavedAsADefaultScene()
        Dim dir As String = Scenes("*SCENEINITIALIZE" & vbLf)
        Using f As New MasterScnEdit.MasterScnEdit()
            f.Show()
            ' With scene initialisation the names come from Macro_IO; one not starting with "Default" is replaced.
            Assert.Equal({"Default0.scn", "Default1.scn"}, Find(Of ComboBox)(f, "cmbSavingScn").Items.Cast(Of String)())
            ' Index 3 picks the master scene. Answering Yes copies it into working scene 0, so its
            ' unit title becomes Master and editState is set to 1.
            Find(Of ComboBox)(f, "cmbLoadingScn").SelectedIndex = 3
            Using Answer(DialogResult.Yes)
                Find(Of Button)(f, "btnEdit").PerformClick()
            End Using
            Assert.Equal("Master", HostData.Value("scenes/0/unit0.txt", "title"))
            Assert.Equal("1", HostData.Value("global.txt", "editState"))

            ' Saving to index 1 writes Default1.scn with the master's content, and it resets
            ' editState and disableMacroSaveProc to 0.
            Find(Of FZ_CustomControl.FolderBrowser)(f, "dlgSavingFolder").FolderName = dir
            Find(Of ComboBox)(f, "cmbSavingScn").SelectedIndex = 1
            Find(Of Button)(f, "btnSave").PerformClick()
        End Using
        Assert.Contains("title=Master", File.ReadAllText(Path.Combine(dir, "Default1.scn")))
        Assert.Equal("0", HostData.Value("global.txt", "editState"))
        Assert.Equal("0", HostData.Value("scenes/0/scene.txt", "disableMacroSaveProc"))
    End Sub

    <Fact>
    Public Sub WithoutSceneInitialisationOnlyDefaultScnIsOffered()
        ' Without *SCENEINITIALIZE in the macro, only Default.scn is offered.
        Scenes("Measure" & vbLf)
        Using f As New MasterScnEdit.MasterScnEdit()
            f.Show()
            Assert.Equal({"Default.scn"}, Find(Of ComboBox)(f, "cmbSavingScn").Items.Cast(Of String)())
        End Using
        ' No MacroCodeCheck.mcr may be left in the core RA path after the form closes.
        Assert.False(File.Exists(FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "MacroCodeCheck.mcr"))
    End Sub

    <Fact>
    Public Sub SavingOverAnExistingSceneFileAsksAndOnlyYesOverwritesIt()
        Dim dir As String = Scenes("*SCENEINITIALIZE" & vbLf)
        Dim file As String = Path.Combine(dir, "Default0.scn")
        ' A file already at the save target makes Save ask before overwriting.
        IO.File.WriteAllText(file, "old")
        Using f As New MasterScnEdit.MasterScnEdit()
            f.Show()
            Find(Of Button)(f, "btnEdit").PerformClick()
            Find(Of FZ_CustomControl.FolderBrowser)(f, "dlgSavingFolder").FolderName = dir
            ' Answering No leaves the old file in place and leaves the edit open, with editState
            ' still 1.
            Using Answer(DialogResult.No)
                Find(Of Button)(f, "btnSave").PerformClick()
            End Using
            Assert.Equal("old", IO.File.ReadAllText(file))
            Assert.Equal("1", HostData.Value("global.txt", "editState"))
            Using Answer(DialogResult.Yes)
                Find(Of Button)(f, "btnSave").PerformClick()
            End Using
        End Using
        ' Yes overwrites the file with the working scene's content, titled Work, and ends the
        ' edit.
        Assert.Contains("title=Work", IO.File.ReadAllText(file))
        Assert.Equal("0", HostData.Value("global.txt", "editState"))
    End Sub

    <Fact>
    Public Sub SavingAfterTheSceneGroupChangedAsksAndCancelSavesNothing()
        Dim dir As String = Scenes("*SCENEINITIALIZE" & vbLf)
        Using f As New MasterScnEdit.MasterScnEdit()
            f.Show()
            ' The working scene itself: nothing is copied and nothing asked.
            Find(Of Button)(f, "btnEdit").PerformClick()
            ' The scene group is changed to 1 between the edit and the save, so Save asks.
            File.WriteAllLines(Path.Combine(dir, "state.txt"), {"sceneNo=0", "sceneGroupNo=1", "sceneCount=4"})
            Find(Of FZ_CustomControl.FolderBrowser)(f, "dlgSavingFolder").FolderName = dir
            Using Answer(DialogResult.Cancel)
                Find(Of Button)(f, "btnSave").PerformClick()
            End Using
        End Using
        ' Cancel writes no file and keeps the edit open.
        Assert.False(File.Exists(Path.Combine(dir, "Default0.scn")))
        Assert.Equal("1", HostData.Value("global.txt", "editState"))
    End Sub
End Class
