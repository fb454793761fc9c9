Imports System.IO
Imports Xunit

Public Class T056_ConvertSgpDataTool
    ''' <summary>
    ''' Controls.Find searches nested containers. Index (0) throws if the name is absent.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Answers the next dialog of type T while the code waits on it.</summary>
    Private Shared Function Answer(Of T As Form)(ByVal handle As Action(Of T)) As Timer
        ' Choosing a file or pressing Cancel opens a modal dialog, which blocks the caller until
        ' it closes. A Windows Forms timer still ticks inside the modal message loop, so polling
        ' every 50 ms lets the handler reach the dialog. The caller owns the returned timer and
        ' disposes it with Using once the blocking call returns.
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim d As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   ' A dialog that exists but is not yet visible is left alone
                                   ' until a later tick. The timer stops before handle runs, so
                                   ' each Answer acts on one dialog only.
                                   If d Is Nothing OrElse Not d.Visible Then Return
                                   timer.Stop()
                                   handle(d)
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>The user presses the dialog's button captioned text.</summary>
    Private Shared Sub Press(ByVal d As Form, ByVal text As String)
        ' The dialog's buttons are looked for only in its first FlowLayoutPanel, matching the
        ' caption exactly. First throws if no button has that text.
        d.Controls.OfType(Of FlowLayoutPanel)().First().Controls.OfType(Of Button)().First(Function(x) x.Text = text).PerformClick()
    End Sub

    ''' <summary>The user picks file (in a folder written with the controller's separator) with the file box's button.</summary>
    Private Shared Sub Choose(ByVal f As Form, ByVal dialogName As String, ByVal file As String)
        Using Answer(Of FZ_CustomControl.FileExplorer)(Sub(d)
                                                           ' The folder is given with a trailing "\", whatever
                                                           ' the local separator is. Setting DialogResult on a
                                                           ' modal form closes it and ends the blocking click
                                                           ' below.
                                                           d.SelectedFolder = Path.GetDirectoryName(file) & "\"
                                                           d.SelectedFile = Path.GetFileName(file)
                                                           d.DialogResult = DialogResult.OK
                                                       End Sub)
            ' The file box's first child button opens the explorer. Leaving the Using disposes the
            ' timer once the click has returned.
            Find(Of Control)(f, dialogName).Controls.OfType(Of Button)().First().PerformClick()
        End Using
    End Sub

    ''' <summary>A scene group file of four scenes with the titles given.</summary>
    Private Shared Function Group(ByVal dir As String, ByVal name As String, ByVal ParamArray titles() As String) As String
        ' Each title i adds two lines, "@@file scenes/i/scene.txt" and "sceneTitle=<title>". For
        ' example, Alpha at index 0 gives scene 0's file with that title. The file is written to
        ' dir, and its full path is returned.
        Dim lines As New List(Of String)
        For i As Integer = 0 To titles.Length - 1
            lines.AddRange({"@@file scenes/" & i & "/scene.txt", "sceneTitle=" & titles(i)})
        Next
        File.WriteAllLines(Path.Combine(dir, name), lines)
        Return Path.Combine(dir, name)
    End Function

    ''' <summary>The user's scene group holds scene 0 "Current"; src.sgp and target.sgp are there to convert.</summary>
    Private Shared Function Data() As String
        ' HostData.Fresh returns the new host folder. The user's state points at scene 0 of group
        ' 0, and system.txt holds a scene count of 32. The later tests check that scene 0's
        ' "Current" title and that count are back after the wizard.
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "state.txt"), {"sceneNo=0", "sceneGroupNo=0"})
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"Configuration/sceneCount=32"})
        Directory.CreateDirectory(Path.Combine(dir, "scenes", "0"))
        File.WriteAllLines(Path.Combine(dir, "scenes", "0", "scene.txt"), {"sceneTitle=Current"})
        ' Both groups are written beside the host data. src.sgp is always the source, and
        ' target.sgp is used only when a test passes it as the target.
        Group(dir, "src.sgp", "Alpha", "Beta", "Gamma", "Delta")
        Group(dir, "target.sgp", "T0", "T1", "T2", "T3")
        Return dir
    End Function

    ''' <summary>Runs the wizard to its scene page with the files given (no target: a new group).</summary>
    Private Shared Function ToScenePage(ByVal dir As String, ByVal target As String) As ConvertSgpDataTool.ConvertSgpDataTool
        ' The first Next leaves the intro page. The source file is then chosen, and the target
        ' only when given, after switching to the change-group radio. out.sgp is always the output
        ' file, and the second Next reaches the scene mapping page.
        Dim f As New ConvertSgpDataTool.ConvertSgpDataTool()
        f.Show()
        Find(Of Button)(f, "btnNext").PerformClick()
        Choose(f, "dlgLoadingFile", Path.Combine(dir, "src.sgp"))
        If target IsNot Nothing Then
            Find(Of RadioButton)(f, "rdoChangeSgp").Checked = True
            Choose(f, "dlgChangingFile", Path.Combine(dir, target))
        End If
        Choose(f, "dlgSettingFile", Path.Combine(dir, "out.sgp"))
        Find(Of Button)(f, "btnNext").PerformClick()
        Return f
    End Function

    ''' <summary>Maps the source scene onto the target row, then runs the conversion to its end.</summary>
    Private Shared Sub Convert(ByVal f As Form, ByVal source As Integer, ByVal row As Integer)
        ' Only the source row is checked in the source list. Destination row 0 is unchecked before
        ' the target row is checked, so that row alone receives the mapping, which btnAdd records.
        ' Two further Next clicks start the conversion.
        Dim src As ListView = Find(Of ListView)(f, "listSrcData")
        Dim dest As ListView = Find(Of ListView)(f, "listDestData")
        For Each item As ListViewItem In src.Items
            item.Checked = (item.Index = source)
        Next
        dest.Items(0).Checked = False
        dest.Items(row).Checked = True
        Find(Of Button)(f, "btnAdd").PerformClick()
        Find(Of Button)(f, "btnNext").PerformClick()
        Find(Of Button)(f, "btnNext").PerformClick()
        ' Completion is read from the form's private partCount field by reflection; the loop waits
        ' for it to reach 7. It waits at most 200 × 20 ms, about 4 s, pumping messages meanwhile.
        ' It does not fail on a timeout; the file assertions that follow do.
        Dim finished As Reflection.FieldInfo = f.GetType().GetField("partCount", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For i As Integer = 1 To 200
            If CInt(finished.GetValue(f)) = 7 Then Exit For
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    <Fact>
    Public Sub AMappedSourceSceneLandsInItsSlotOfANewGroupAndTheUsersGroupComesBack()
        Dim dir As String = Data()
        Using f As ConvertSgpDataTool.ConvertSgpDataTool = ToScenePage(dir, Nothing)
            ' A new group has the scene count of ConvertSgpDataTool.ini.
            Assert.Equal(32, Find(Of ListView)(f, "listDestData").Items.Count)
            ' Source row 1 is "Beta"; it goes into slot 5 of the new 32-scene group.
            Convert(f, 1, 5)
        End Using
        Dim saved As String = File.ReadAllText(Path.Combine(dir, "out.sgp"))
        ' CRLF is turned into LF first, so the check holds whichever line ending the file was
        ' saved with.
        Assert.Contains("@@file scenes/5/scene.txt" & vbLf & "sceneTitle=Beta", saved.Replace(vbCrLf, vbLf))
        ' "Alpha", the unmapped source scene 0, must not be copied.
        Assert.DoesNotContain("Alpha", saved)
        ' After the wizard closes, the user's scene 0 title and the scene count of 32 are back in
        ' host data, and no CurrentSceneGroup.sgp is left in the folder.
        Assert.Equal("Current", HostData.Value("scenes/0/scene.txt", "sceneTitle"))
        Assert.Equal("32", HostData.Value("system.txt", "Configuration/sceneCount"))
        Assert.False(File.Exists(Path.Combine(dir, "CurrentSceneGroup.sgp")))
    End Sub

    <Fact>
    Public Sub AnExistingGroupKeepsItsScenesButTheMappedSlot()
        Dim dir As String = Data()
        Using f As ConvertSgpDataTool.ConvertSgpDataTool = ToScenePage(dir, "target.sgp")
            ' Source row 2 ("Gamma") goes into slot 1 of target.sgp. T0 and T3 must stay where
            ' they were.
            Convert(f, 2, 1)
        End Using
        Dim saved As String = File.ReadAllText(Path.Combine(dir, "out.sgp")).Replace(vbCrLf, vbLf)
        For Each expected As String In {"scenes/0/scene.txt" & vbLf & "sceneTitle=T0", "scenes/1/scene.txt" & vbLf & "sceneTitle=Gamma", "scenes/3/scene.txt" & vbLf & "sceneTitle=T3"}
            Assert.Contains(expected, saved)
        Next
        Assert.Equal("Current", HostData.Value("scenes/0/scene.txt", "sceneTitle"))
    End Sub

    <Fact>
    Public Sub BackFromTheScenePageAndOnAgainStillBringsTheUsersGroupBack()
        Dim dir As String = Data()
        Using f As ConvertSgpDataTool.ConvertSgpDataTool = ToScenePage(dir, Nothing)
            ' Going back a page and on again re-enters the scene page. The user's group must still
            ' be restored once the conversion ends.
            Find(Of Button)(f, "btnBack").PerformClick()
            Find(Of Button)(f, "btnNext").PerformClick()
            Convert(f, 1, 5)
        End Using
        Assert.Equal("Current", HostData.Value("scenes/0/scene.txt", "sceneTitle"))
    End Sub

    <Fact>
    Public Sub CancelAsksAndOnlyYesGoesBackToTheStartWithTheUsersGroup()
        Dim dir As String = Data()
        Using f As ConvertSgpDataTool.ConvertSgpDataTool = ToScenePage(dir, Nothing)
            ' While the wizard is on the scene page, the user's scene 0 title is absent from host
            ' data.
            Assert.Null(HostData.Value("scenes/0/scene.txt", "sceneTitle"))
            ' "No" in the confirmation keeps the wizard on step 2.
            Using Answer(Of FZ_PanDASupport.ConfirmForm)(Sub(d) Press(d, "No"))
                Find(Of Button)(f, "btnCancel").PerformClick()
            End Using
            Assert.True(Find(Of Control)(f, "grpStep2").Visible)
            ' "Yes" returns to the intro page, and after the form is disposed the user's title is
            ' back.
            Using Answer(Of FZ_PanDASupport.ConfirmForm)(Sub(d) Press(d, "Yes"))
                Find(Of Button)(f, "btnCancel").PerformClick()
            End Using
            Assert.True(Find(Of Control)(f, "grpIntro").Visible)
        End Using
        Assert.Equal("Current", HostData.Value("scenes/0/scene.txt", "sceneTitle"))
    End Sub
End Class
