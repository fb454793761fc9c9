Imports System.IO
Imports Xunit

Public Class T035_UnitDataToCsv
    ''' <summary>Host data: scene 0 "Line A" with two units of item T035Item, whose definition file lists threshold, count and hidden (not exported) and figure 0.</summary>
    Private Shared Sub SceneWithTwoUnits()
        Dim dir As String = HostData.Fresh()
        ' state.txt sets sceneCount 2 and the scene 1 folder is empty; only scene 0 is read or
        ' written.
        File.WriteAllLines(Path.Combine(dir, "state.txt"), {"sceneNo=0", "sceneCount=2"})
        Directory.CreateDirectory(Path.Combine(dir, "scenes", "1"))
        HostData.Unit(0, "T035Item", "Search 1", "threshold=50", "count=3", "hidden=9")
        ' The doubled quotes in the VB literal give a title that contains quotes, so CSV escaping
        ' is exercised.
        HostData.Unit(1, "T035Item", "Search ""two""", "threshold=75")
        ' Figure lines are appended raw after HostData.Unit writes each unit file, and each ends
        ' with LF.
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit0.txt"), "f0=1,10,20" & vbLf)
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit1.txt"), "f0=1,1,2" & vbLf)
        File.WriteAllLines(Path.Combine(dir, "scenes", "0", "scene.txt"), {"sceneTitle=Line A", "sceneMaker=Kim", "sceneDescription=Two searches"})
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' DataTitle_threshold supplies the title, and thresholdMessage is the message that the
        ' definition's MessageIdent points to. count has neither.
        File.WriteAllLines(Path.Combine(dir, "text", "T035Item.txt"), {"DataTitle_threshold=Threshold", "thresholdMessage=0 to 100"})
        ' The definition file sits in the core RA path under the item name. hidden has dlEnable 0
        ' and is left out, and Figure0 has UnitDataToCsv 1.
        File.WriteAllText(FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "T035Item_UnitData.xml",
            "<Reference><UNITDATA><threshold MessageIdent=""thresholdMessage"" /><count /><hidden dlEnable=""0"" /></UNITDATA>" &
            "<REGIONDATA><Figure0 KeyNo=""0"" UnitDataToCsv=""1"" /></REGIONDATA></Reference>")
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub DownloadWritesTheScenesUnitsAsCsv()
        SceneWithTwoUnits()
        Dim csv As String = Path.Combine(HostData.Folder(), "out.csv")
        Using f As New UnitDataToCsv.FormMain()
            f.Show()
            ' FileName is set on the dialog control directly, so no file dialog has to be
            ' answered.
            Find(Of FZ_CustomControl.FileDialog)(f, "dlgDLSettingFile").FileName = csv
            Find(Of Button)(f, "btnOK").PerformClick()
        End Using
        ' Quoted fields double any inner quotes. Each data row is ident, title, value and message,
        ' with empty quoted fields where count has no text, and hidden is absent. The stored
        ' figure "1,10,20" is written as "FigureInfo0,10,20,1", with the first field moved to the
        ' end.
        Assert.Equal(New String() {
            "SceneTitle,""Line A"",""Kim"",""Two searches""",
            "#0,T035Item,""Search 1""",
            "threshold,""Threshold"",""50"",""0 to 100""",
            "count,"""",""3"",""""",
            "FigureInfo0,10,20,1",
            "#1,T035Item,""Search """"two""""""",
            "threshold,""Threshold"",""75"",""0 to 100""",
            "FigureInfo0,1,2,1"}, File.ReadAllLines(csv))
    End Sub

    <Fact>
    Public Sub UploadSetsTheSceneAndReplacesUnitsOfAnotherItem()
        SceneWithTwoUnits()
        Dim csv As String = Path.Combine(HostData.Folder(), "in.csv")
        ' The description is a single quoted field that spans two lines. Unit 1 names another
        ' item, T035Other.
        File.WriteAllLines(csv, {
            "SceneTitle,""Copy"",""Lee"",""first line",
            "second line""",
            "#0,T035Item,""Search one""",
            "threshold,""Threshold"",""60"",""0 to 100""",
            "FigureInfo0,5,6,1",
            "#1,T035Other,""Other""",
            "count,"""",""4"","""""})
        Using f As New UnitDataToCsv.FormMain()
            f.Show()
            ' Tab 1 selects upload, while the download test keeps the default tab 0.
            Find(Of TabControl)(f, "TabControl1").SelectedIndex = 1
            Find(Of FZ_CustomControl.FileDialog)(f, "dlgULSettingFile").FileName = csv
            Find(Of Button)(f, "btnOK").PerformClick()
        End Using
        Assert.Equal("Copy", HostData.Value("scenes/0/scene.txt", "sceneTitle"))
        ' The two lines are joined by a literal backslash-r backslash-n pair, because VB strings
        ' have no escape sequences.
        Assert.Equal("first line\r\nsecond line", HostData.Value("scenes/0/scene.txt", "sceneDescription"))
        Assert.Equal("Search one", HostData.Value("scenes/0/unit0.txt", "title"))
        Assert.Equal("60", HostData.Value("scenes/0/unit0.txt", "d:threshold"))
        ' "FigureInfo0,5,6,1" is stored as "1,5,6", with the last field moved back to the front.
        Assert.Equal("1,5,6", HostData.Value("scenes/0/unit0.txt", "f0"))
        ' Unit 1 is replaced by a unit of the new item, which takes the CSV's data.
        Assert.Equal("T035Other", HostData.Value("scenes/0/unit1.txt", "itemIdent"))
        Assert.Equal("4", HostData.Value("scenes/0/unit1.txt", "d:count"))
        ' The CSV names only units 0 and 1, so no unit 2 file is created.
        Assert.False(File.Exists(Path.Combine(HostData.Folder(), "scenes", "0", "unit2.txt")))
    End Sub

    <Fact>
    Public Sub UploadSetsTheFigureOfAnItemWithoutDefinitionFileAndGoesOn()
        SceneWithTwoUnits()
        ' Unit 1 becomes T035Plain, which has no definition XML, and its figure line is added
        ' again.
        HostData.Unit(1, "T035Plain", "Plain", "count=1")
        File.AppendAllText(Path.Combine(HostData.Folder(), "scenes", "0", "unit1.txt"), "f0=1,1,2" & vbLf)
        Dim csv As String = Path.Combine(HostData.Folder(), "in.csv")
        ' The figure row comes before the data row, so the checks below show that both were
        ' applied.
        File.WriteAllLines(csv, {"#1,T035Plain,""Plain""", "FigureInfo0,7,8,1", "count,"""",""4"","""""})
        ' A failed upload reports in a message box, which is closed so that the test goes on.
        Dim closer As New Timer With {.Interval = 200}
        ' Each tick closes every open MessageDialog. ToArray copies the list first because closing
        ' changes it.
        AddHandler closer.Tick, Sub()
                                    For Each dlg As Form In Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().ToArray()
                                        dlg.Close()
                                    Next
                                End Sub
        closer.Start()
        Using f As New UnitDataToCsv.FormMain()
            f.Show()
            Find(Of TabControl)(f, "TabControl1").SelectedIndex = 1
            Find(Of FZ_CustomControl.FileDialog)(f, "dlgULSettingFile").FileName = csv
            Find(Of Button)(f, "btnOK").PerformClick()
        End Using
        ' The timer is disposed once the form is gone, so it cannot act during later tests.
        closer.Dispose()
        ' Both the figure and the count were written despite the failure report.
        Assert.Equal("1,7,8", HostData.Value("scenes/0/unit1.txt", "f0"))
        Assert.Equal("4", HostData.Value("scenes/0/unit1.txt", "d:count"))
    End Sub
End Class
