Imports System.IO
Imports Xunit
Imports MDI_DispText

Public Class T013_MDIDispText

    ''' <summary>
    ''' Starts from DispText's default setting text, so every field not assigned here keeps its
    ''' default. controlID 7 is the id that the z-order test adds to 2000 and 3000 in its event
    ''' arguments.
    ''' </summary>
    Private Shared Function Setting(ByVal dataType As Integer, ByVal ident0 As String, ByVal ident As String) As DispText.DataDef
        Dim data As DispText.DataDef = DispText.StringToObj(DispText.DefaultSetting)
        data.DataType = dataType
        data.DataIdent0 = ident0
        data.DataIdent = ident
        data.controlID = 7
        data.stateZOrder = ""
        Return data
    End Function

    ''' <summary>
    ''' Writes scene 0's scene.txt under the host data folder, creating the folders first. Each call
    ''' replaces the whole file, so a later call drops the lines of an earlier one.
    ''' </summary>
    Private Shared Sub SceneData(ByVal ParamArray lines() As String)
        Directory.CreateDirectory(Path.Combine(HostData.Folder(), "scenes", "0"))
        File.WriteAllLines(Path.Combine(HostData.Folder(), "scenes", "0", "scene.txt"), lines)
    End Sub

    <Fact>
    Public Sub ANumberIsShownWithItsDigitsAndInTheNGColoursOutsideItsLimits()
        HostData.Fresh()
        ' LEVEL# 12.345 with one digit gives "12.3". The limits run from 0 to the value of TOP#,
        ' which is 10. 12.345 lies above 10, so the label is expected in the NG colour, red.
        SceneData("variableListEx=LEVEL#:RW::0;TOP#:RW::0", "LEVEL#=12.345", "TOP#=10")
        Dim data As DispText.DataDef = Setting(2, "", "LEVEL#")
        data.ValueType = 1
        data.numDigits = 1
        ' The upper limit names the scene variable TOP# rather than a number, so it is read from
        ' scene data. The lower limit is the literal 0.
        data.DataJudgeMax = "TOP#"
        data.DataJudgeMin = "0"
        Using tile As New DispText_3()
            tile.SettingData = DispText.ObjToString(data)
            Dim label As Control = tile.Controls(0)
            Assert.Equal("12.3", label.Text)
            Assert.Equal(Color.Red.ToArgb, label.BackColor.ToArgb)
            ' The label is checked only after MeasureDispProc runs, so the test relies on that
            ' call to reread the scene data. 4 with one digit gives "4.0", which lies within
            ' 0..10, so the background is white.
            SceneData("variableListEx=LEVEL#:RW::0;TOP#:RW::0", "LEVEL#=4", "TOP#=10")
            tile.MeasureDispProc()
            Assert.Equal("4.0", label.Text)
            Assert.Equal(Color.White.ToArgb, label.BackColor.ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub UnitDataOfTheUnitWithTheSceneLabelIsShownAsText()
        HostData.Fresh()
        ' The scene line unitLabel:Finder=1 ties the label Finder to unit 1. The setting's
        ' DataIdent0 "Finder" and DataIdent "name" then show unit 1's name data, "Part A".
        HostData.Unit(0, "Camera", "Camera image")
        HostData.Unit(1, "Search", "Search", "name=Part A")
        SceneData("unitLabel:Finder=1")
        Using tile As New DispText()
            tile.SettingData = DispText.ObjToString(Setting(1, "Finder", "name"))
            Assert.Equal("Part A", tile.Controls(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub DisplayAndHideEventsOfItsControlIdSetItsOrder()
        HostData.Fresh()
        ' TopLevel must be False before the tile, itself a form, can be added to another form's
        ' controls. Tile is added first, so it starts at child index 0, the front of the z-order.
        ' The test then expects: event 736 with 3000 plus the tile's controlID 7 moves it to index
        ' 1; 2000 plus 8, another id, leaves it there; 2000 plus 7 brings it back to 0.
        Using host As New Form(), tile As New DispText(), other As New Label()
            tile.TopLevel = False
            host.Controls.Add(tile)
            host.Controls.Add(other)
            tile.SettingData = DispText.ObjToString(Setting(0, "", "Hello"))
            tile.OptionEventProc(736, 3000 + 7)
            Assert.Equal(1, host.Controls.GetChildIndex(tile))
            tile.OptionEventProc(736, 2000 + 8)
            Assert.Equal(1, host.Controls.GetChildIndex(tile))
            tile.OptionEventProc(736, 2000 + 7)
            Assert.Equal(0, host.Controls.GetChildIndex(tile))
        End Using
    End Sub

    <Fact>
    Public Sub TheSettingDialogStoresTheSettingsOfTheChosenDataType()
        HostData.Fresh()
        ' Only Align is changed in the dialog, by choosing index 1. The saved setting must keep
        ' the data type, the idents, italic and controlID 7 from Setting. backColorNG is expected
        ' to be red, although the test never assigns it.
        Dim data As DispText.DataDef = Setting(4, "Macro_IO", "count")
        data.fontStyleItalic = True
        Using dialog As New DispText_12_setting()
            dialog.SettingData = DispText.ObjToString(data)
            ' Showing the dialog raises its Load event before the combo box and the OK button are
            ' used.
            dialog.Show()
            CType(dialog.Controls.Find("cbAlign", True)(0), ComboBox).SelectedIndex = 1
            CType(dialog.Controls.Find("btnOK", True)(0), Button).PerformClick()
            Dim saved As DispText.DataDef = DispText.StringToObj(dialog.SettingData)
            Assert.Equal(New Object() {4, "Macro_IO", "count", 1, 7, True, Color.Red.ToArgb}, _
                         New Object() {saved.DataType, saved.DataIdent0, saved.DataIdent, saved.Align, saved.controlID, saved.fontStyleItalic, saved.backColorNG})
        End Using
    End Sub
End Class
