Imports System.IO
Imports Xunit
Imports MDI_McrTrigger

''' <summary>
''' Tests the macro trigger tile: when it sends its configured macro calls to the host, and when its
''' setting dialog opens. Setting serializes a DataDef with fixed init and scene-change function
''' names. CloseWhenShown, or an inline timer, handles a modal form by closing or driving it from
''' within its message loop.
''' </summary>
Public Class T011_MDIMcrTrigger

    Private Shared Function Setting(ByVal macro As McrTrigger.MacroType) As String
        ' Both function names are fixed, so tests differ only in the macro kind and can compare
        ' the names after a round trip.
        Return McrTrigger.ObjToString(New McrTrigger.DataDef With {.Macro = macro, .MeasureInitFunc = "*OnInit", .ChangeSceneFunc = "*OnScene"})
    End Function

    ''' <summary>Closes the first open form of type T (a message box shown modally) once it is shown.</summary>
    Private Shared Function CloseWhenShown(Of T As Form)() As Timer
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub(s, e)
                                   Dim f As Form = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   ' Waits until the form is visible, not merely open, before
                                   ' closing it.
                                   If f Is Nothing OrElse Not f.Visible Then Return
                                   timer.Stop()
                                   f.Close()
                               End Sub
        timer.Start()
        ' Returned so the caller's Using block disposes the timer after the modal call.
        Return timer
    End Function

    <Fact>
    Public Sub AVisibleTileRunsItsMacroOfTheChosenKindOnMeasureInitAndSceneChange()
        HostData.Fresh()
        Using tile As New McrTrigger()
            tile.SettingData = Setting(McrTrigger.MacroType.SceneMacro)
            tile.MeasureInitProc()
            ' A tile that has not been shown writes no gosub entry on measure init.
            Assert.Null(HostData.Value("scenes/0/scene.txt", "gosub"))
            tile.Show()
            tile.MeasureInitProc()
            Assert.Equal("*OnInit", HostData.Value("scenes/0/scene.txt", "gosub"))
            tile.SettingData = Setting(McrTrigger.MacroType.CommMacro)
            ' With the kind switched to CommMacro, the scene-change function goes to system.txt
            ' under Macro_IO instead of to the scene file.
            tile.SceneChangeProc(False)
            Assert.Equal("*OnScene", HostData.Value("system.txt", "Macro_IO/gosub"))
        End Using
    End Sub

    <Fact>
    Public Sub TheSettingDialogOpensOnlyWhereTheTileIniVersionIsTheHostsAndSavesTheChosenMacro()
        Dim folder As String = HostData.Fresh()
        ' The host's ini version is 2.00; the tile's own INI is written first with a different
        ' version and then with the same one.
        File.WriteAllText(Path.Combine(folder, "system.txt"), "PanDA/IniFileVersion=2.00" & vbLf)
        Directory.CreateDirectory(Path.Combine(folder, "fz", "CONF"))
        Dim ini As String = Path.Combine(folder, "fz", "CONF", "MDI_McrTrigger.INI")
        Using tile As New McrTrigger()
            tile.SettingData = Setting(McrTrigger.MacroType.SceneMacro)
            File.WriteAllText(ini, "[Main]" & vbLf & "VersionNo=1.50" & vbLf)
            Using CloseWhenShown(Of FZ_CustomControl.MessageDialog)()
                ' With version 1.50 against the host's 2.00, a message dialog is shown and closed
                ' instead of the setting dialog, and Cancel is returned.
                Assert.Equal(DialogResult.Cancel, tile.ShowSetting())
            End Using

            File.WriteAllText(ini, "[Main]" & vbLf & "VersionNo=2.00" & vbLf)
            Dim timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub(s, e)
                                       Dim dialog As McrTrigger_setting = Application.OpenForms.OfType(Of McrTrigger_setting)().FirstOrDefault()
                                       If dialog Is Nothing OrElse Not dialog.Visible Then Return
                                       timer.Stop()
                                       Dim type As ComboBox = CType(dialog.Controls.Find("cbMacroType", True)(0), ComboBox)
                                       ' The scene-change function box is hidden for the scene
                                       ' macro kind and shown once index 1 is chosen.
                                       Assert.False(dialog.Controls.Find("skbSceneChangeFunc", True)(0).Visible)
                                       type.SelectedIndex = 1
                                       Assert.True(dialog.Controls.Find("skbSceneChangeFunc", True)(0).Visible)
                                       CType(dialog.Controls.Find("btnOK", True)(0), Button).PerformClick()
                                   End Sub
            timer.Start()
            Assert.Equal(DialogResult.OK, tile.ShowSetting())
            timer.Dispose()
            Dim data As McrTrigger.DataDef = McrTrigger.StringToObj(tile.SettingData)
            ' Index 1 saved CommMacro, and both function names came through unchanged.
            Assert.Equal(New Object() {McrTrigger.MacroType.CommMacro, "*OnInit", "*OnScene"}, New Object() {data.Macro, data.MeasureInitFunc, data.ChangeSceneFunc})
        End Using
    End Sub
End Class
