Imports System.IO
Imports Xunit

Public Class T063_ScgDataSaveDestination
    ''' <summary>The tool reads its folders once a process, as on the controller: its tests share one data folder, emptied for each.</summary>
    Private Shared folder As String
    ''' <summary>
    ''' Set by each Data call and read by the tests after Run to check where the files ended up.
    ''' </summary>
    Private Shared main, usb As String

    ''' <summary>An administrator is logged in; the tool is for administrators; scene groups 0 to 2 lie in main memory up to before
    ''' firstInUsb and in the folder usb from there, as the configuration file says.</summary>
    Private Shared Sub Data(ByVal firstInUsb As Integer)
        ' Created on the first call only; later tests reuse it after the emptying below.
        If folder Is Nothing Then folder = HostData.Fresh()
        Environment.SetEnvironmentVariable("FZ_HOST_DATA", folder)
        ' Only subfolders are deleted; the files at the top level are rewritten just below.
        For Each d As String In Directory.GetDirectories(folder)
            Directory.Delete(d, True)
        Next
        ' The first test shows that op (level 2) may not open the tool while admin (level 0) may.
        File.WriteAllLines(Path.Combine(folder, "accounts.txt"), {"user:admin=0,pw", "user:op=2,pw", "access:ScgDataSaveDestination.ScgDataSaveDestination=1"})
        File.WriteAllLines(Path.Combine(folder, "system.txt"), {"SystemInfo/StorageId=1", "SystemInfo/Parallel3FLIPPERVersion=1"})
        main = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.DataStoragePath)
        usb = Path.Combine(folder, "usb")
        Directory.CreateDirectory(usb)
        For g As Integer = 0 To 2
            ' With firstInUsb 2, groups 0 and 1 go to main and group 2 to usb; with 0 all three go
            ' to usb; with 3 none do.
            File.WriteAllText(Path.Combine(If(g < firstInUsb, main, usb), "SceneGroup" & g & ".scg"), "group " & g)
        Next
        ' Each entry is the first group number and its folder: for 2 this writes dataPath0=0,main
        ' and dataPath1=2,usb, and for 0 a single dataPath0=0,usb followed by a blank line.
        File.WriteAllLines(Path.Combine(main, "FZ-Configuration.ini"), {"[SceneGroup]", "dataPath0=0," & If(firstInUsb = 0, usb, main), If(firstInUsb = 0, "", "dataPath1=" & firstInUsb & "," & usb)})
        ' Logged in as admin by default; a test that needs another user logs in again afterwards.
        FZ_FormBase.FZ_FormBase.UserLogin("admin", "pw")
    End Sub

    ''' <summary>Runs the tool from its start: act works on its window once shown; each confirmation is answered OK and each other
    ''' dialog (login, question) with answer.</summary>
    Private Shared Sub Run(ByVal act As Action(Of Form), ByVal answer As DialogResult)
        ' Two timers: a tick that waits on a dialog holds its own timer, not the other.
        Dim driver As New Timer() With {.Interval = 50}
        Dim answerer As New Timer() With {.Interval = 50}
        AddHandler driver.Tick, Sub()
                                    Dim f As Form = Application.OpenForms.OfType(Of ScgDataSaveDestination.ScgDataSaveDestination)().FirstOrDefault()
                                    ' Waits until the tool's window is actually visible before
                                    ' acting on it.
                                    If f Is Nothing OrElse Not f.Visible Then Return
                                    ' Stopped before act so that no second tick acts while a
                                    ' dialog opened by act is waiting.
                                    driver.Stop()
                                    act(f)
                                    f.Close()
                                End Sub
        AddHandler answerer.Tick, Sub()
                                      ' Copied to an array because setting DialogResult closes a
                                      ' modal dialog, which changes OpenForms during the loop.
                                      For Each d As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                          If Not d.Visible Then Continue For
                                          ' Confirmations always get OK; message and login dialogs
                                          ' get the answer the test chose, so Cancel can refuse a
                                          ' login or an overwrite.
                                          If TypeOf d Is FZ_PanDASupport.ConfirmForm Then d.DialogResult = DialogResult.OK
                                          If TypeOf d Is FZ_CustomControl.MessageDialog OrElse TypeOf d Is FZ_CustomControl.LoginDialog Then d.DialogResult = answer
                                      Next
                                  End Sub
        driver.Start()
        answerer.Start()
        Try
            ' The tool runs from its entry point on this thread, and its message loop is what lets
            ' both timers tick.
            GetType(ScgDataSaveDestination.ScgDataSaveDestination).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Finally
            ' Disposed even when the tool throws, so neither timer keeps firing into later tests.
            driver.Dispose()
            answerer.Dispose()
        End Try
    End Sub

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal f As Form, ByVal name As String)
        ' Raising the protected OnClick through reflection works on any control type and does not
        ' depend on whether the control can currently be selected.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.Controls.Find(name, True)(0), {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub WithoutALoginThatMayUseItTheToolDoesNotOpen()
        Data(3)
        ' Replaces the admin login made by Data.
        FZ_FormBase.FZ_FormBase.UserLogin("op", "pw")
        Dim opened As Boolean = False
        ' act sets opened only if the window is shown; Cancel answers any login dialog.
        Run(Sub(f) opened = True, DialogResult.Cancel)
        Assert.False(opened)
    End Sub

    <Fact>
    Public Sub MovingEverySceneGroupBackToMainMemoryCopiesTheFilesAndWritesTheSetting()
        ' Groups 0 and 1 start in main and group 2 in usb.
        Data(2)
        Run(Sub(f)
                Click(f, "rdoUseMainMemory")
                Click(f, "btnOK")
            End Sub, DialogResult.Yes)
        Assert.Equal("group 2", File.ReadAllText(Path.Combine(main, "SceneGroup2.scg")))
        ' Group 2 was moved, not just copied: nothing remains in usb.
        Assert.Empty(Directory.GetFiles(usb))
        Dim ini As String = Path.Combine(main, "FZ-Configuration.ini")
        ' Blank lines are filtered out; only dataPath0 points at main, and entries 1 to 3 are
        ' cleared.
        Assert.Equal({"[SceneGroup]", "dataPath0=0," & main, "dataPath1=", "dataPath2=", "dataPath3="}, File.ReadAllLines(ini).Where(Function(l) l <> ""))
        Assert.Equal("1", HostData.Value("system.txt", "Configuration/sceneGroupDataPath"))
    End Sub

    <Fact>
    Public Sub SplittingKeepsTheGroupsBeforeTheBorderInMainMemoryAndAnOverwriteIsAsked()
        ' All three groups start in usb, and the stale SceneGroup0 in main triggers the overwrite
        ' question.
        Data(0)
        File.WriteAllText(Path.Combine(main, "SceneGroup0.scg"), "old")
        Run(Sub(f)
                Click(f, "rdoSeparate")
                ' Sets the border at 1, so group 0 belongs in main and groups 1 and 2 stay in usb.
                CType(f.Controls.Find("vscSceneGroupNo", True)(0), FZ_CustomControl.ValueSetControl).Value = 1
                Click(f, "btnOK")
            End Sub, DialogResult.Yes)
        ' Answering Yes replaced the stale file with the copy from usb.
        Assert.Equal("group 0", File.ReadAllText(Path.Combine(main, "SceneGroup0.scg")))
        Assert.Equal({"SceneGroup1.scg", "SceneGroup2.scg"}, Directory.GetFiles(usb).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        Assert.Contains("dataPath1=1," & usb, File.ReadAllLines(Path.Combine(main, "FZ-Configuration.ini")))
    End Sub

    <Fact>
    Public Sub CancellingAnOverwriteMovesNothingAndKeepsTheSetting()
        Data(0)
        File.WriteAllText(Path.Combine(main, "SceneGroup0.scg"), "old")
        ' Kept so that the file can be compared unchanged at the end.
        Dim before As String() = File.ReadAllLines(Path.Combine(main, "FZ-Configuration.ini"))
        Run(Sub(f)
                Click(f, "rdoUseMainMemory")
                Click(f, "btnOK")
            End Sub, DialogResult.Cancel)
        Assert.Equal("old", File.ReadAllText(Path.Combine(main, "SceneGroup0.scg")))
        Assert.False(File.Exists(Path.Combine(main, "SceneGroup1.scg")))
        ' All three groups remain in usb.
        Assert.Equal(3, Directory.GetFiles(usb).Length)
        Assert.Equal(before, File.ReadAllLines(Path.Combine(main, "FZ-Configuration.ini")))
    End Sub
End Class
