Imports System.IO
Imports Xunit
Imports MDI_DispSetupBtn

Public Class T076_MDIDispSetupBtn

    ''' <summary>
    ''' Starts from the parsed DefaultSetting, overrides the operation, label, tool command line,
    ''' both macros and controlID 3, and serializes the result again.
    ''' </summary>
    Private Shared Function Setting(ByVal type As DispSetupBtn.OpType, ByVal label As String, ByVal tool As String) As String
        Dim d As DispSetupBtn.DataDef = DispSetupBtn.StringToObj(DispSetupBtn.DefaultSetting)
        d.opType = type : d.setupUnitLabel = label : d.exToolCmdLine = tool : d.preFunc = "*Pre" : d.postFunc = "*Post" : d.controlID = 3
        Return DispSetupBtn.ObjToString(d)
    End Function

    Private Shared Sub Click(ByVal setting As String)
        ' The tile takes its setting before Show, and its inner control named "Button" is clicked;
        ' disposing the tile ends each click.
        Using tile As New DispSetupBtn()
            tile.SettingData = setting
            tile.Show()
            CType(tile.Controls.Find("Button", True)(0), Button).PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub TheSetupOfTheUnitNamedByTitleRunsBetweenItsMacrosWithMeasurementStopped()
        HostData.Fresh()
        HostData.Unit(0, "Camera", "Camera image")
        HostData.Unit(1, "Probe", "Inspect")
        ' No unit has the title "Nothing such", so no macro is called and no gosub is recorded.
        Click(Setting(DispSetupBtn.OpType.DispSetupUnit, "Nothing such", ""))
        Assert.Null(HostData.Value("scenes/0/scene.txt", "gosub"))
        Click(Setting(DispSetupBtn.OpType.DispSetupUnit, "Inspect", ""))
        ' The label matches unit 1's title; afterwards the last recorded gosub is "*Post" and
        ' measureStopped is "0".
        Assert.Equal(New Object() {"*Post", "0"}, {HostData.Value("scenes/0/scene.txt", "gosub"), HostData.Value("state.txt", "measureStopped")})
    End Sub

    <Fact>
    Public Sub AToolRunsWithItsArgumentsAndAMissingOneRunsNothing()
        Dim folder As String = HostData.Fresh()
        Dim tool As String = Path.Combine(folder, "tool.sh")
        ' tool.sh does not exist yet, so the run starts nothing and no macro is recorded.
        Click(Setting(DispSetupBtn.OpType.ExecuteExTool, "", tool & " -x y"))
        Assert.Null(HostData.Value("scenes/0/scene.txt", "gosub"))
        ' The script writes "args=" followed by its arguments into ran.txt, which lets
        ' HostData.Value read them under the key args.
        File.WriteAllText(tool, "#!/bin/sh" & vbLf & "echo ""args=$*"" > """ & folder & "/ran.txt""" & vbLf)
        ' The script needs execute permission to be started as the command.
        Process.Start("chmod", "+x " & tool).WaitForExit()
        Click(Setting(DispSetupBtn.OpType.ExecuteExTool, "", tool & " -x y"))
        Assert.Equal(New Object() {"-x y", "*Post"}, {HostData.Value("ran.txt", "args"), HostData.Value("scenes/0/scene.txt", "gosub")})
    End Sub

    <Fact>
    Public Sub TheSettingDialogKeepsTheSettingsItLoadsAndStoresItsEdits()
        HostData.Fresh()
        Using dialog As New DispSetupBtn_setting()
            dialog.SettingData = Setting(DispSetupBtn.OpType.DispSetupUnit, "Inspect", "")
            dialog.Show()
            ' The dialog is switched to running an external tool with a new command line. preFunc
            ' and controlID come from the loaded setting and must survive OK unchanged.
            CType(dialog.Controls.Find("rbExeExTool", True)(0), RadioButton).Checked = True
            CType(dialog.Controls.Find("skExToolCmdLine", True)(0), FZ_CustomControl.SoftKeyboard).TextString = "tool.exe -a"
            CType(dialog.Controls.Find("btnOK", True)(0), Button).PerformClick()
            Dim d As DispSetupBtn.DataDef = DispSetupBtn.StringToObj(dialog.SettingData)
            Assert.Equal(New Object() {DispSetupBtn.OpType.ExecuteExTool, "tool.exe -a", "*Pre", 3}, New Object() {d.opType, d.exToolCmdLine, d.preFunc, d.controlID})
        End Using
    End Sub

    <Fact>
    Public Sub TheTextVariableNotShownIsStoredBackAsLoaded()
        HostData.Fresh()
        Dim d As DispSetupBtn.DataDef = DispSetupBtn.StringToObj(Setting(DispSetupBtn.OpType.DispSetupUnit, "Inspect", ""))
        ' This text ident and variable are loaded into the dialog, and after OK they must come
        ' back exactly as loaded.
        d.textDataType = 0 : d.textIdent = "Setup" : d.textVariable = "TITLE$"
        Using dialog As New DispSetupBtn_setting()
            dialog.SettingData = DispSetupBtn.ObjToString(d)
            dialog.Show()
            CType(dialog.Controls.Find("btnOK", True)(0), Button).PerformClick()
            Dim saved As DispSetupBtn.DataDef = DispSetupBtn.StringToObj(dialog.SettingData)
            Assert.Equal(New Object() {"Setup", "TITLE$"}, New Object() {saved.textIdent, saved.textVariable})
        End Using
    End Sub
End Class
