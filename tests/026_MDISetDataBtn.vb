Imports System.IO
Imports Xunit
Imports MDI_SetDataBtn

Public Class T026_MDISetDataBtn

    ''' <summary>
    ''' Starts from the default setting and sets the kind, identifier, value, unit name and security
    ''' identifier. Control ID 5, both captions and the yellow selected colour are the same in every
    ''' setting built here.
    ''' </summary>
    Private Shared Function Setting(ByVal type As SetDataBtn.ParamType, ByVal ident As String, ByVal data As String, Optional ByVal unitName As String = "", Optional ByVal security As String = "") As String
        Dim d As SetDataBtn.DataDef = SetDataBtn.StringToObj(SetDataBtn.DefaultSetting)
        d.paramType = type : d.dataIdent = ident : d.data = data : d.unitName = unitName : d.securityIdent = security
        d.controlID = 5 : d.textIdent = "Set" : d.textIdentSelected = "Selected" : d.btnSltBackColor = Color.Yellow.ToArgb()
        Return SetDataBtn.ObjToString(d)
    End Function

    Private Shared Function Click(ByVal setting As String) As SetDataBtn
        ' The tile is shown so its inner button can be clicked with PerformClick. The caller
        ' disposes the tile that is returned.
        Dim tile As New SetDataBtn()
        tile.SettingData = setting
        tile.Show()
        CType(tile.Controls.Find("Button", True)(0), Button).PerformClick()
        Return tile
    End Function

    <Fact>
    Public Sub AClickWritesTheValueToTheDataOfItsKind()
        HostData.Fresh()
        HostData.Unit(0, "Camera", "Camera image")
        HostData.Unit(1, "Search", "Search", "value=1")
        ' LEVEL# is declared as a scene variable and TOTAL& as a system variable; the last two
        ' clicks write to those names.
        File.WriteAllLines(Path.Combine(HostData.Folder(), "scenes", "0", "scene.txt"), {"variableListEx=LEVEL#:RW::0"})
        File.WriteAllLines(Path.Combine(HostData.Folder(), "system.txt"), {"Macro_SY/variableListEx=TOTAL&:RW::0"})
        ' Each kind writes to its own store. The unit named "Search" is unit 1, and global data
        ' goes to global.txt. System data gets the PanDA/ prefix in system.txt. Scene variables go
        ' to scene.txt, and system variables get the Macro_SY/ prefix.
        Click(Setting(SetDataBtn.ParamType.UnitData, "value", "7", unitName:="Search")).Dispose()
        Click(Setting(SetDataBtn.ParamType.GlobalData, "mode", "2")).Dispose()
        Click(Setting(SetDataBtn.ParamType.SystemData, "ident", "3")).Dispose()
        Click(Setting(SetDataBtn.ParamType.SceneVariable, "LEVEL#", "4.5")).Dispose()
        Click(Setting(SetDataBtn.ParamType.SystemVariable, "TOTAL&", "9")).Dispose()
        Assert.Equal("7", HostData.Value("scenes/0/unit1.txt", "d:value"))
        Assert.Equal("2", HostData.Value("global.txt", "mode"))
        Assert.Equal("3", HostData.Value("system.txt", "PanDA/ident"))
        Assert.Equal("4.5", HostData.Value("scenes/0/scene.txt", "LEVEL#"))
        Assert.Equal("9", HostData.Value("system.txt", "Macro_SY/TOTAL&"))
    End Sub

    <Fact>
    Public Sub AGuardedButtonWritesOnlyAfterALoginOfAUserWithAccess()
        HostData.Fresh()
        ' One user account and an access entry for the SetMode identifier; the timer below types
        ' the matching credentials.
        File.WriteAllLines(Path.Combine(HostData.Folder(), "accounts.txt"), {"user:alice=1,secret", "access:SetMode=3"})
        ' Fresh runs once, so the cancelled pass comes first and must leave mode unwritten. The
        ' login pass then writes 2.
        For Each login As Boolean In {False, True}
            Dim timer As New Timer With {.Interval = 100}
            ' Waits until the login dialog is visible and stops itself. It then fills in the
            ' credentials and accepts or cancels as the pass requires.
            AddHandler timer.Tick, Sub(s, e)
                                       Dim dialog As FZ_CustomControl.LoginDialog = Application.OpenForms.OfType(Of FZ_CustomControl.LoginDialog)().FirstOrDefault()
                                       If dialog Is Nothing OrElse Not dialog.Visible Then Return
                                       timer.Stop()
                                       dialog.UserName = "alice" : dialog.Password = "secret"
                                       If login Then CType(dialog.AcceptButton, Button).PerformClick() Else CType(dialog.CancelButton, Button).PerformClick()
                                   End Sub
            timer.Start()
            ' The click blocks while the login dialog is modal, and the timer answers it.
            Click(Setting(SetDataBtn.ParamType.GlobalData, "mode", "2", security:="SetMode")).Dispose()
            timer.Dispose()
            Assert.Equal(If(login, "2", Nothing), HostData.Value("global.txt", "mode"))
        Next
    End Sub

    <Fact>
    Public Sub OptionEventsForItsControlIdSetItsStateAndOthersAreIgnored()
        HostData.Fresh()
        Using tile As New SetDataBtn()
            tile.SettingData = Setting(SetDataBtn.ParamType.GlobalData, "mode", "2")
            Dim button As Button = CType(tile.Controls.Find("Button", True)(0), Button)
            ' The button stays enabled after the first two events, the third disables it, and the
            ' fourth gives it the selected caption and yellow back colour.
            tile.OptionEventProc(224, 1006)
            tile.OptionEventProc(100, 1005)
            Assert.True(button.Enabled)
            tile.OptionEventProc(480, 1005)
            Assert.False(button.Enabled)
            tile.OptionEventProc(736, 4005)
            Assert.Equal(New Object() {"Selected", Color.Yellow.ToArgb()}, New Object() {button.Text, button.BackColor.ToArgb()})
        End Using
    End Sub

    <Fact>
    Public Sub TheSettingDialogKeepsTheSettingsItLoadsAndStoresItsEdits()
        HostData.Fresh()
        Using dialog As New SetDataBtn_setting()
            dialog.SettingData = Setting(SetDataBtn.ParamType.UnitData, "value", "7", unitName:="Search")
            dialog.Show()
            ' SelectedIndex takes the enum value, so the combo's item order must follow ParamType.
            CType(dialog.Controls.Find("cbDataType", True)(0), ComboBox).SelectedIndex = SetDataBtn.ParamType.SystemData
            CType(dialog.Controls.Find("skData", True)(0), FZ_CustomControl.SoftKeyboard).TextString = "8"
            CType(dialog.Controls.Find("btnOK", True)(0), Button).PerformClick()
            Assert.Equal(DialogResult.OK, dialog.DialogResult)
            Dim d As SetDataBtn.DataDef = SetDataBtn.StringToObj(dialog.SettingData)
            ' The stored setting has paramType 3 (SystemData), the new value 8 and system data
            ' section PanDA. The identifier, the unit name and control ID 5 loaded before are
            ' kept.
            Assert.Equal(New Object() {3, "value", "8", "PanDA", "Search", 5}, New Object() {d.paramType, d.dataIdent, d.data, d.systemDataIdent0, d.unitName, d.controlID})
        End Using
    End Sub
End Class
