Imports Xunit

Public Class T086_QuickAccessManager
    <Fact>
    Public Sub EntriesAreListedMovedAndSavedOnOK()
        ' The common settings ini sits under fz/User/CommonData in the host folder, and its folder
        ' must exist before the write.
        Dim ini As String = IO.Path.Combine(HostData.Fresh(), "fz", "User", "CommonData", "CommonSetting.ini")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ini))
        ' Each QA entry holds a path and a display name separated by a comma.
        IO.File.WriteAllText(ini, "[QuickAccess]" & vbLf & "QA1=/tmp/images,Images" & vbLf & "QA2=/tmp/logs,Logs" & vbLf)
        ' A snapshot of open forms, so the closer below touches only forms opened later.
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Using f As New QuickAccessManager.DataMainForm()
        f.Show()
        Dim list As ListView = CType(f.Controls.Find("lstAccessData", True)(0), ListView)
        Assert.Equal(2, list.Items.Count)
        ' SubItems(1) is the path column of an entry.
        Assert.Equal("/tmp/logs", list.Items(1).SubItems(1).Text)
        list.SelectedIndices.Clear()
        ' The selection is cleared first so only the second entry is selected. DoEvents lets the
        ' selection events run before the Up button acts.
        list.Items(1).Selected = True
        Application.DoEvents()
        Dim bar As ToolStrip = f.Controls.OfType(Of ToolStrip)().FirstOrDefault()
        ' Falls back to a nested search when the tool strip is not a direct child of the form.
        If bar Is Nothing Then bar = CType(f.Controls.Find("ToolStrip1", True)(0), ToolStrip)
        bar.Items("ToolStripBtnUp").PerformClick()
        Assert.Equal("QA2", list.Items(0).Text)
        ' The closing message is answered as soon as it shows.
        Dim closer As New Timer With {.Interval = 200}
        ' Closes every form that is new since the snapshot and is not the manager itself, which
        ' answers the message shown on OK.
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot f AndAlso Not before.Contains(x)).ToList().ForEach(Sub(x) x.Close())
        closer.Start()
        CType(f.Controls.Find("btnOk", True)(0), Button).PerformClick()
        closer.Stop()
        End Using
        Dim lines() As String = IO.File.ReadAllLines(ini).Where(Function(l) l.StartsWith("QA")).ToArray()
        ' The keys keep their names, but the lines are written in the new list order.
        Assert.Equal(New String() {"QA2=/tmp/logs,Logs", "QA1=/tmp/images,Images"}, lines)
    End Sub
End Class
