Imports System.IO
Imports Xunit
Imports MDI_ExecuteBtn

Public Class T047_MDIExecuteBtn

    ''' <summary>
    ''' Parses the default setting into a DataDef and overrides the dialog id, the mode,
    ''' measureStop, both macro names and control ID 7, then serializes it again. The tests check
    ''' these same values after a round trip.
    ''' </summary>
    Private Shared Function Setting(ByVal modeless As Boolean, Optional ByVal dialogId As String = "Lot") As String
        Dim d As ExecuteBtn.DataDef = ExecuteBtn.StringToObj(ExecuteBtn.DefaultSetting)
        d.dialogId = dialogId : d.modeless = modeless : d.measureStop = True : d.preFunc = "*Pre" : d.postFunc = "*Post" : d.controlID = 7
        Return ExecuteBtn.ObjToString(d)
    End Function

    ''' <summary>
    ''' Waits for the CustomDialog.exe that this process starts, ends it, and returns its arguments with the scene's gosub
    ''' and measureStopped as they stood while it ran.
    ''' </summary>
    Private Shared Function EndDialogProgram() As Task(Of String)
        ' This process's id is matched against each candidate's parent id, so only a dialog
        ' program started by this test is ended.
        Dim self As String = Process.GetCurrentProcess().Id.ToString()
        Return Task.Run(Function()
                            ' Polls up to 300 times with 100 ms between passes, about 30 seconds
                            ' in total, and returns an empty string if no matching process turns
                            ' up.
                            For i As Integer = 1 To 300
                                For Each proc As String In Directory.GetDirectories("/proc")
                                    Dim args As String = "", stat As String = ""
                                    Try
                                        ' cmdline separates arguments with NUL characters, so they
                                        ' are turned into spaces to give one searchable line.
                                        args = File.ReadAllText(Path.Combine(proc, "cmdline")).Replace(ChrW(0), " ").Trim()
                                        stat = File.ReadAllText(Path.Combine(proc, "stat"))
                                    Catch ex As Exception
                                    End Try
                                    Dim at As Integer = args.IndexOf("CustomDialog.exe ")
                                    ' The command name in stat sits in parentheses and can contain
                                    ' spaces, so fields are counted after the last ")" plus a
                                    ' space: field 0 is the state and field 1 is the parent pid.
                                    If at < 0 OrElse stat.Substring(stat.LastIndexOf(")"c) + 2).Split(" "c)(1) <> self Then Continue For
                                    ' 17 is the length of "CustomDialog.exe ", so only the
                                    ' arguments remain. gosub and measureStopped are read while
                                    ' the program still runs, before the kill below.
                                    Dim seen As String = args.Substring(at + 17) & "|" & HostData.Value("scenes/0/scene.txt", "gosub") & "|" & HostData.Value("state.txt", "measureStopped")
                                    ' A process directory under /proc is named by its pid.
                                    Process.GetProcessById(CInt(Path.GetFileName(proc))).Kill()
                                    Return seen
                                Next
                                Threading.Thread.Sleep(100)
                            Next
                            Return ""
                        End Function)
    End Function

    <Fact>
    Public Sub AClickRunsThePreMacroTheDialogProgramAndForAModalDialogThePostMacroWithMeasurementRestartedOnceItEnded()
        HostData.Fresh()
        For Each modeless As Boolean In {True, False}
            ' The watcher is started before the click, so it is already polling when the button
            ' launches the program.
            Dim dialogRun As Task(Of String) = EndDialogProgram()
            Using tile As New ExecuteBtn()
                tile.SettingData = Setting(modeless)
                tile.Show()
                CType(tile.Controls.Find("Button", True)(0), Button).PerformClick()
            End Using
            ' The modeless run passes "Modeless" in its arguments. Both runs show *Pre as the
            ' gosub while the program is up, but only the modal run shows measurement stopped
            ' ("1").
            Assert.Equal(If(modeless, "DialogStart ID=Lot Modeless|*Pre|", "DialogStart ID=Lot|*Pre|1"), dialogRun.Result)
            ' After the click returns, the modal run has moved on to the post macro, while the
            ' modeless run still shows the pre macro.
            Assert.Equal(If(modeless, "*Pre", "*Post"), HostData.Value("scenes/0/scene.txt", "gosub"))
        Next
        ' After both runs, measurement has been restarted.
        Assert.Equal("0", HostData.Value("state.txt", "measureStopped"))
    End Sub

    <Fact>
    Public Sub OptionEventsForItsControlIdSetItsStateAndOthersAreIgnored()
        HostData.Fresh()
        Using tile As New ExecuteBtn()
            tile.SettingData = Setting(False)
            Dim button As Button = CType(tile.Controls.Find("Button", True)(0), Button)
            ' With control ID 7: event 224 with code 1008 leaves the button enabled, code 1007
            ' disables it, and code 7 enables it again.
            tile.OptionEventProc(224, 1008)
            Assert.True(button.Enabled)
            tile.OptionEventProc(224, 1007)
            Assert.False(button.Enabled)
            tile.OptionEventProc(224, 7)
            Assert.True(button.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheSettingDialogListsTheDialogIdsOfCustomDialogXmlAndStoresTheChosenOne()
        HostData.Fresh()
        ' The setting dialog reads CustomDialog.xml under fz/FzLocal. DialogList gives DialogCount
        ' and names the element for each index (D0, D1), and each named element's DialogID
        ' attribute is what is listed.
        Dim local As String = Path.Combine(HostData.Folder(), "fz", "FzLocal")
        Directory.CreateDirectory(local)
        File.WriteAllText(Path.Combine(local, "CustomDialog.xml"), "<CustomDialog><DialogSetting><DialogList DialogCount=""2"" Dialog0=""D0"" Dialog1=""D1"" /></DialogSetting><D0 DialogID=""Recipe"" /><D1 DialogID=""Lot"" /></CustomDialog>")
        Using dialog As New ExecuteBtn_setting()
            dialog.SettingData = Setting(False)
            dialog.Show()
            Dim ids As ComboBox = CType(dialog.Controls.Find("cmbDialogId", True)(0), ComboBox)
            ' Ids are listed in DialogList order, and the stored id "Lot" is preselected.
            Assert.Equal(New Object() {"Recipe", "Lot", "Lot"}, New Object() {ids.Items(0), ids.Items(1), ids.SelectedItem})
            ids.SelectedIndex = 0
            CType(dialog.Controls.Find("btnOK", True)(0), Button).PerformClick()
            Dim d As ExecuteBtn.DataDef = ExecuteBtn.StringToObj(dialog.SettingData)
            ' Only the dialog id changes; the macros, the control ID and measureStop come back as
            ' they went in.
            Assert.Equal(New Object() {"Recipe", "*Pre", "*Post", 7, True}, New Object() {d.dialogId, d.preFunc, d.postFunc, d.controlID, d.measureStop})
        End Using
    End Sub
End Class
