Imports Xunit

Public Class T074_ErrorLog
    ''' <summary>
    ''' system.txt is rewritten with only the version line, and then the private static
    ''' GetControllerModel is invoked through reflection; its result is compared as text.
    ''' </summary>
    Private Shared Function Model(ByVal systemVersion As Integer) As String
        IO.File.WriteAllText(IO.Path.Combine(HostData.Folder(), "system.txt"), "SystemInfo/SystemVersion=" & systemVersion & vbLf)
        Dim program As Type = GetType(ErrorLog.ErrorLogForm).Assembly.GetType("ErrorLog.Program")
        Dim m As Reflection.MethodInfo = program.GetMethod("GetControllerModel", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Return m.Invoke(Nothing, Nothing).ToString()
    End Function

    <Fact>
    Public Sub ControllerModelFollowsTheSystemVersionRanges()
        HostData.Fresh()
        ' Only these values are checked: -1, 255, 256, 320, 511 and 512, each on a different model
        ' or the edge of one; 255/256 and 511/512 pin the boundaries between neighbours.
        Assert.Equal("PC", Model(-1))
        Assert.Equal("FZ_Series", Model(255))
        Assert.Equal("FH_Series", Model(256))
        Assert.Equal("FHV_Series", Model(320))
        Assert.Equal("UltraFH_Series", Model(511))
        Assert.Equal("None", Model(512))
    End Sub

    <Fact>
    Public Sub ErrorLogFormShowsTheNewestLog()
        Dim folder As String = IO.Path.Combine(HostData.Fresh(), "fz", "System", "ErrorLog")
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllText(IO.Path.Combine(folder, "old.log"), "old")
        ' old.log is dated a day earlier, so new.log is the newest by last write time. The form
        ' shows its content in its first TextBox as soon as it is constructed, without Show.
        IO.File.SetLastWriteTime(IO.Path.Combine(folder, "old.log"), Date.Now.AddDays(-1))
        IO.File.WriteAllText(IO.Path.Combine(folder, "new.log"), "disk full")
        Using f As New ErrorLog.ErrorLogForm()
            Dim text As TextBox = f.Controls.OfType(Of TextBox)().First()
            Assert.Equal("disk full", text.Text)
        End Using
    End Sub
End Class
