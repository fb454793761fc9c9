Imports System.IO
Imports Xunit

Public Class T071_LayoutToFile
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Runs the tool's OK on one tab with the file given.</summary>
    Private Shared Sub RunTab(ByVal tab As Integer, ByVal dialogName As String, ByVal fileName As String)
        ' Each call builds and disposes its own form, so tests do not share the tool's state.
        Using f As New LayoutToFile.FormMain()
            f.Show()
            Find(Of TabControl)(f, "TabControl1").SelectedIndex = tab
            Find(Of FZ_CustomControl.FileDialog)(f, dialogName).FileName = fileName
            ' A message the run shows (such as a failed upload) is closed as the user would.
            Using t As New Timer With {.Interval = 300}
                AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(d) d.Modal).ToList().ForEach(Sub(d) d.Close())
                t.Start()
                Find(Of Button)(f, "btnOK").PerformClick()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DownloadWritesTheEnabledLayoutsAndTheirTilesUntilTheFirstEmptyOne()
        Dim dir As String = HostData.Fresh()
        ' Layout 0 is enabled with tiles 0 and 2 set but tile 1 unset; layout 3 has state 0.
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {
            "PanDA/Layout0_State=1", "PanDA/Layout0_Title=Main ""A""", "PanDA/Layout0_Type=0",
            "PanDA/LayoutSetting0_0=MDI_MsgBox.MsgBox,10,10", "PanDA/LayoutSetting0_2=MDI_NumBox.NumBox",
            "PanDA/Layout3_State=0", "PanDA/Layout3_Title=Off"})
        Dim csv As String = Path.Combine(dir, "layout.csv")
        RunTab(0, "dlgDLSettingFile", csv)
        ' The tool writes the file as Unicode, so it must be read with that encoding to match the
        ' tab-separated rows.
        Dim rows As String() = File.ReadAllLines(csv, Text.Encoding.Unicode)
        ' There are seven rows. Tile 0_2 never appears because writing stops at the empty tile
        ' 0_1, and layout 3, whose state is 0, writes nothing.
        Assert.Equal(7, rows.Length)
        ' Fields are tab-separated and quoted, with inner quotes doubled: Main "A" is written as
        ' "Main ""A""", and an empty description as "".
        Assert.Equal("Layout0_Title" & vbTab & "0" & vbTab & """Main """"A""""""" & vbTab & """""", rows(1))
        Assert.StartsWith("Layout0_Type" & vbTab, rows(4))
        Assert.StartsWith("LayoutSetting0_0" & vbTab & "00" & vbTab & """MDI_MsgBox.MsgBox,10,10""", rows(5))
        ' The first empty tile still gets a row, holding an empty quoted value.
        Assert.StartsWith("LayoutSetting0_1" & vbTab & "01" & vbTab & """""", rows(6))
    End Sub

    <Fact>
    Public Sub UploadClearsEveryLayoutAndSetsTheFileWithTheStandardOnesWhenNoTypeIsGiven()
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"PanDA/Layout20_State=1", "PanDA/Layout20_Title=Old"})
        Dim csv As String = Path.Combine(dir, "in.csv")
        ' The first line is a header. The title row's quoted data loses its doubled quotes on
        ' load, and the tile's data keeps the tab that sits inside its quotes.
        File.WriteAllLines(csv, {"Kind" & vbTab & "Title" & vbTab & "Data" & vbTab & "Description",
            "Layout2_Title" & vbTab & "Layout 2" & vbTab & """Setup """"2""""""" & vbTab & """desc""",
            "LayoutSetting2_0" & vbTab & "MDI" & vbTab & """MDI_MsgBox.MsgBox" & vbTab & "10""" & vbTab & """tile"""}, Text.Encoding.Unicode)
        RunTab(1, "dlgULSettingFile", csv)
        ' Upload first clears every stored layout, so layout 20, which the file does not mention,
        ' ends with state 0 and an empty title.
        Assert.Equal("0", HostData.Value("system.txt", "PanDA/Layout20_State"))
        Assert.Equal("", HostData.Value("system.txt", "PanDA/Layout20_Title"))
        Assert.Equal("Setup ""2""", HostData.Value("system.txt", "PanDA/Layout2_Title"))
        Assert.Equal("MDI_MsgBox.MsgBox" & vbTab & "10", HostData.Value("system.txt", "PanDA/LayoutSetting2_0"))
        ' The file has no _Type row, and layout 8 is then stored enabled with the ANABA200_AC100
        ' type.
        Assert.Equal("1", HostData.Value("system.txt", "PanDA/Layout8_State"))
        Assert.Equal(CInt(FZ_PanDASupport.EnuLayout.ANABA200_AC100).ToString(), HostData.Value("system.txt", "PanDA/Layout8_Type"))
        ' The upload also records this option event in state.txt.
        Assert.Equal("255,-1", HostData.Value("state.txt", "lastOptionEvent"))
    End Sub

    <Fact>
    Public Sub UploadOfAFileWithoutTabsKeepsTheStoredLayouts()
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"PanDA/Layout20_State=1", "PanDA/Layout20_Title=Old"})
        Dim csv As String = Path.Combine(dir, "in.csv")
        ' No tab at all, and a line without a tab after a _Type row.
        For Each second As String In {"Layout2_Title Setup", "Layout0_Type" & vbTab & "0" & vbTab & """0"""}
            File.WriteAllLines(csv, {"Kind", second, "Layout2_Title Setup"}, Text.Encoding.Unicode)
            RunTab(1, "dlgULSettingFile", csv)
            Assert.Equal("1", HostData.Value("system.txt", "PanDA/Layout20_State"))
            Assert.Equal("Old", HostData.Value("system.txt", "PanDA/Layout20_Title"))
        Next
    End Sub

    <Fact>
    Public Sub LoadingAShorterLayoutFileBlanksTheSlotsLeftoverEntries()
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"PanDA/LayoutSetting3_0=MDI_MsgBox.MsgBox",
            "PanDA/LayoutSetting5_0=A", "PanDA/LayoutSetting5_1=B", "PanDA/LayoutSetting5_2=C"})
        Dim ini As String = Path.Combine(dir, "three.ini")
        ' Both calls return 0 here. Saving slot 3 writes its single tile; loading that file into
        ' slot 5 sets tile 5_0 and blanks 5_1 and 5_2, which the file does not hold.
        Assert.Equal(0, LayoutToFile.LayoutSetting.SaveLayoutSettingData(3, ini))
        Assert.Equal(0, LayoutToFile.LayoutSetting.LoadLayoutSettingData(ini, 5))
        Assert.Equal("MDI_MsgBox.MsgBox", HostData.Value("system.txt", "PanDA/LayoutSetting5_0"))
        Assert.Equal("", HostData.Value("system.txt", "PanDA/LayoutSetting5_1"))
        Assert.Equal("", HostData.Value("system.txt", "PanDA/LayoutSetting5_2"))
    End Sub
End Class
