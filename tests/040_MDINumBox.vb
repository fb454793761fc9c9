Imports System.IO
Imports Xunit
Imports MDI_NumBox

Public Class T040_MDINumBox

    Private Shared Function Setting(ByVal dataType As Integer, ByVal ident0 As String, ByVal ident As String, Optional ByVal max As String = "", Optional ByVal editFunc As String = "") As String
        ' Serializes a setting through NumBox.ObjToString with two digits and control id 5. A
        ' DataType of 0 reads unit data from the unit named by ident0, by title or by number. A
        ' DataType of 1 reads the scene variable named by ident.
        Return NumBox.ObjToString(New NumBox.DataDef With {.DataType = dataType, .DataIdent0 = ident0, .DataIdent = ident, .MaxValue = max, .numDigits = 2, .EditFunc = editFunc, .controlID = 5, .stateZOrder = ""})
    End Function

    Private Shared Function Box(ByVal tile As NumBox) As FZ_CustomControl.NumericBox
        ' The tile's value editor is its child control named "NumericBox".
        Return CType(tile.Controls("NumericBox"), FZ_CustomControl.NumericBox)
    End Function

    <Fact>
    Public Sub UnitDataOfTheUnitNamedByTitleIsShownAndAnEditIsWrittenWithItsMacroCall()
        HostData.Fresh()
        HostData.Unit(0, "Camera", "Camera image")
        HostData.Unit(1, "Search", "Search", "value=3.5")
        Using tile As New NumBox()
            tile.Show()
            ' "Search" matches unit 1 by its title, so unit 0, the camera, is skipped.
            tile.SettingData = Setting(0, "Search", "value", editFunc:="*OnEdit")
            ' MeasureDispProc reads the unit value into the box; the assert follows it.
            tile.MeasureDispProc()
            Assert.Equal(3.5, Box(tile).Value)
            Box(tile).Value = 8
        End Using
        ' The assertions run after the tile is disposed. The change of Value itself writes value 8
        ' and stores the edit function "*OnEdit" under gosub.
        Assert.Equal("8", HostData.Value("scenes/0/unit1.txt", "d:value"))
        Assert.Equal("*OnEdit", HostData.Value("scenes/0/unit1.txt", "d:gosub"))
    End Sub

    <Fact>
    Public Sub AnUpperLimitNamedByIdentIsReadFromTheSameData()
        HostData.Fresh()
        HostData.Unit(0, "Search", "Search", "value=1", "top=5")
        Using tile As New NumBox()
            tile.Show()
            ' MaxValue "top" names another key in the same unit. Its 5 becomes the limit, so
            ' typing 8 stores 5.
            tile.SettingData = Setting(0, "0", "value", max:="top")
            Box(tile).Value = 8
        End Using
        Assert.Equal("5", HostData.Value("scenes/0/unit0.txt", "d:value"))
    End Sub

    <Fact>
    Public Sub ASceneVariableIsReadAndWrittenUnderItsName()
        HostData.Fresh()
        Directory.CreateDirectory(Path.Combine(HostData.Folder(), "scenes", "0"))
        ' The scene file declares LEVEL# in its variable list and holds its current value 2.25.
        File.WriteAllLines(Path.Combine(HostData.Folder(), "scenes", "0", "scene.txt"), {"variableListEx=LEVEL#:RW::0", "LEVEL#=2.25"})
        Using tile As New NumBox()
            tile.Show()
            tile.SettingData = Setting(1, "", "LEVEL#")
            Assert.Equal(2.25, Box(tile).Value)
            Box(tile).Value = 4
        End Using
        Assert.Equal("4", HostData.Value("scenes/0/scene.txt", "LEVEL#"))
    End Sub

    <Fact>
    Public Sub OnlyAnUpdateEventForItsControlIdRereadsTheValue()
        HostData.Fresh()
        HostData.Unit(0, "Search", "Search", "value=1")
        Using tile As New NumBox()
            tile.Show()
            tile.SettingData = Setting(0, "0", "value")
            ' The unit value changes to 2 without the tile knowing, so the box keeps 1 until a
            ' matching update event.
            HostData.Unit(0, "Search", "Search", "value=2")
            ' Only the third call, with 480 and 10000 + 5, rereads the value. The other two calls
            ' leave the 1.0 read when the setting was applied.
            tile.OptionEventProc(224, 10000 + 6)
            tile.OptionEventProc(100, 10000 + 5)
            Assert.Equal(1.0, Box(tile).Value)
            tile.OptionEventProc(480, 10000 + 5)
            Assert.Equal(2.0, Box(tile).Value)
        End Using
    End Sub

    <Fact>
    Public Sub TheSettingDialogKeepsTheSettingsItLoadsAndStoresItsEdits()
        HostData.Fresh()
        Using dialog As New NumBox_setting()
            dialog.SettingData = Setting(1, "", "LEVEL#", max:="10", editFunc:="*OnEdit")
            dialog.Show()
            ' Only the digit count changes. The rest of the loaded setting, including control id
            ' 5, must come back unchanged after OK.
            CType(dialog.Controls.Find("nbDigits", True)(0), FZ_CustomControl.NumericBox).Value = 3
            CType(dialog.Controls.Find("btnOK", True)(0), Button).PerformClick()
            Assert.Equal(DialogResult.OK, dialog.DialogResult)
            Dim data As NumBox.DataDef = NumBox.StringToObj(dialog.SettingData)
            Assert.Equal(New Object() {1, "LEVEL#", "10", "*OnEdit", 5, 3}, New Object() {data.DataType, data.DataIdent, data.MaxValue, data.EditFunc, data.controlID, data.numDigits})
        End Using
    End Sub
End Class
