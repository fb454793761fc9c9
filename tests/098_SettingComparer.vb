Imports Xunit

Public Class T098_SettingComparer
    ''' <summary>
    ''' Starts the comparer as its command line does ("type file") and, once the comparison shows, hands its window
    ''' to check, then closes it with its Close button.
    ''' </summary>
    Private Shared Sub Compare(ByVal type As String, ByVal file As String, ByVal check As Action(Of Form))
        ' Main is looked up by name in the comparer's assembly, reached through one of its public
        ' types. Both access flags are passed so the lookup works whether Main is public or not.
        Dim main As Reflection.MethodInfo = GetType(SettingComparer.TargetData).Assembly.GetType("SettingComparer.Program").GetMethod("Main", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
        ' The forms open before the run are recorded, so the tick looks only at windows that Main
        ' opened.
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim failure As Exception = Nothing
        Dim checked As Boolean = False
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim opened As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(x) Not before.Contains(x)).ToList()
                               Dim f As Form = opened.FirstOrDefault(Function(x) TypeOf x Is SettingComparer.FZ_SettingCompareForm AndAlso x.Visible)
                               ' The tick keeps waiting while any other new window, such as a
                               ' progress or message dialog, is still open. The check therefore
                               ' sees only a finished comparison.
                               If f Is Nothing OrElse opened.Count > 1 Then Return
                               t.Stop()
                               Try
                                   check(f)
                                   checked = True
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               ' Close is pressed even after a failed check, so Main's window
                               ' closes and the Invoke below returns instead of hanging.
                               CType(f.Controls.Find("btnClose", True)(0), Button).PerformClick()
                           End Sub
        t.Start()
        ' Invoke's argument array holds a single element, the string array Main receives. In these
        ' tests the type is 0 for a system settings file, 1 for a variables file and 2 for a scene
        ' file.
        main.Invoke(Nothing, New Object() {New String() {type, file}})
        t.Stop()
        If failure IsNot Nothing Then Throw failure
        ' checked stays False if the comparison window was never seen before Main returned.
        Assert.True(checked)
    End Sub

    Private Shared Function Grid(ByVal f As Form, ByVal name As String) As DataGridView
        Return CType(f.Controls.Find(name, True)(0), DataGridView)
    End Function

    ''' <summary>The rows of a bound grid as "name:result".</summary>
    Private Shared Function Results(ByVal g As DataGridView) As String()
        ' Sorting makes the result independent of row order. The tests expect 0 for equal entries,
        ' 1 for differing ones, -1 for an entry only in the live data and -2 for one only in the
        ' file.
        Return CType(g.DataSource, DataView).Cast(Of DataRowView)().Select(Function(r) r("Name").ToString() & ":" & r("Result").ToString()).OrderBy(Function(s) s).ToArray()
    End Function

    <Fact>
    Public Sub SystemSettingsFileIsComparedAndItsDifferencesFound()
        Dim dir As String = HostData.Fresh()
        IO.File.WriteAllText(IO.Path.Combine(dir, "system.txt"), "Camera/exposure=10" & vbLf & "Camera/gain=2" & vbLf & "Display/zoom=100" & vbLf)
        Dim ini As String = IO.Path.Combine(dir, "settings.ini")
        ' The ini is written as UTF-16 with CRLF line ends. It differs from the live settings in
        ' gain (3 against 2) and in grid, which has no live key.
        IO.File.WriteAllText(ini, "[Camera]" & vbCrLf & "exposure=10" & vbCrLf & "gain=3" & vbCrLf & "[Display]" & vbCrLf & "zoom=100" & vbCrLf & "grid=0" & vbCrLf, Text.Encoding.Unicode)
        Compare("0", ini, Sub(f)
                              Dim g As DataGridView = Grid(f, "dataGridViewSystemSetting")
                              Assert.Equal(2, g.RowCount)
                              Dim down As Button = CType(f.Controls.Find("btnSearchDown", True)(0), Button)
                              down.PerformClick()
                              ' Column 2 holds the key name and column 4 the value read from the
                              ' file.
                              Assert.Equal("gain", g(2, g.CurrentCell.RowIndex).Value)
                              Assert.Equal("3", g(4, g.CurrentCell.RowIndex).Value)
                              ' grid has no live value, which counts as a difference too.
                              down.PerformClick()
                              Assert.Equal("grid", g(2, g.CurrentCell.RowIndex).Value)
                          End Sub)
    End Sub

    <Fact>
    Public Sub SystemVariablesFileIsComparedAndTakenIntoTheLiveVariable()
        Dim dir As String = HostData.Fresh()
        ' Entries in variableListEx are split by ";" and their fields by ":". COUNT& alone gets a
        ' live value, 7, which differs from the file's 9.
        IO.File.WriteAllText(IO.Path.Combine(dir, "system.txt"),
            "Macro_SY/variableListEx=COUNT&:RW:parts:5;BUF&(2):RW:buffer:1,2,3;LIVEONLY&:RW:live:1" & vbLf & "Macro_SY/COUNT&=7" & vbLf)
        Dim csv As String = IO.Path.Combine(dir, "vars.csv")
        ' An array is its definition line followed by one line per element.
        IO.File.WriteAllText(csv, String.Join(vbCrLf, {"""Name""	""Element""	""Comment""	""Initial""	""Value""",
            """COUNT&""	""""	""parts""	""5""	""9""",
            """BUF&(2)""	""""	""buffer""",
            """""	""(0)""	""""	""1""	""1""",
            """""	""(1)""	""""	""2""	""2""",
            """""	""(2)""	""""	""3""	""3""",
            """EXTRA$""	""""	""file only""	""a""	""b"""}) & vbCrLf)
        Compare("1", csv, Sub(f)
                              Dim g As DataGridView = Grid(f, "dataGridViewSystemVariable")
                              ' BUF&(2) is listed without its size as BUF&(). Its elements 1,2,3
                              ' match the live ones, giving 0. COUNT& 9 against 7 gives 1, EXTRA$
                              ' only in the file gives -2, and LIVEONLY& only in the live data
                              ' gives -1.
                              Assert.Equal({"BUF&():0", "COUNT&:1", "EXTRA$:-2", "LIVEONLY&:-1"}, Results(g))
                              ' The row index is found in the bound DataView, so the test does not
                              ' depend on the order the grid shows.
                              Dim row As Integer = CType(g.DataSource, DataView).Cast(Of DataRowView)().ToList().FindIndex(Function(r) r("Name").ToString() = "COUNT&")
                              ' The merge column is found by its button text, so the test does not
                              ' depend on its column index.
                              Dim merge As Integer = g.Columns.OfType(Of DataGridViewButtonColumn)().First(Function(c) c.Text = "<-").Index
                              g.CurrentCell = g(0, row)
                              ' "<-" asks first; the question is answered with OK.
                              Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
                              ' Each tick sets DialogResult OK on every window opened since the
                              ' snapshot, which closes the confirmation.
                              Dim answer As New Timer With {.Interval = 200}
                              AddHandler answer.Tick, Sub()
                                                          For Each d As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not before.Contains(x)).ToList()
                                                              d.DialogResult = DialogResult.OK
                                                          Next
                                                      End Sub
                              answer.Start()
                              ' OnCellContentClick is protected. Invoking it raises
                              ' CellContentClick, just as a click on the "<-" button cell would.
                              GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, New Object() {New DataGridViewCellEventArgs(merge, row)})
                              answer.Stop()
                          End Sub)
        ' Merging took the file's value, so system.txt now holds 9 for COUNT&.
        Assert.Equal("9", HostData.Value("system.txt", "Macro_SY/COUNT&"))
    End Sub

    <Fact>
    Public Sub SceneFileIsComparedWithTheCurrentScene()
        Dim dir As String = HostData.Fresh()
        ' The definition file goes into the core path, outside the fresh folder, so it is deleted
        ' in the Finally block.
        Dim definition As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "T098Item_UnitData.xml"
        IO.File.WriteAllText(definition, "<?xml version=""1.0"" encoding=""utf-8""?><Reference><UNITDATA><threshold InputParam=""1"" /><count OutputParam=""1"" /></UNITDATA></Reference>")
        IO.File.WriteAllText(IO.Path.Combine(dir, "state.txt"), "sceneNo=0" & vbLf & "sceneCount=4" & vbLf)
        HostData.Unit(0, "T098Item", "Check A", "threshold=10")
        HostData.Unit(1, "T098Item", "Check B", "threshold=20")
        IO.File.WriteAllText(IO.Path.Combine(dir, "scenes", "0", "scene.txt"), "sceneTitle=Live" & vbLf & "variableListEx=GAIN&:RW:gain:1" & vbLf)
        Dim scn As String = IO.Path.Combine(dir, "saved.scn")
        ' Each "@@file path" line starts the content of one file. The saved unit 0 has threshold
        ' 12 against the live 10. GAIN& 2 against 1 gives 1, and MODE$, which exists only in the
        ' file, gives -2.
        IO.File.WriteAllText(scn, "@@file scenes/2/scene.txt" & vbLf & "variableListEx=GAIN&:RW:gain:2;MODE$:RW:mode:fast" & vbLf &
                                  "@@file scenes/2/unit0.txt" & vbLf & "itemIdent=T098Item" & vbLf & "title=Check A" & vbLf & "d:threshold=12" & vbLf)
        Try
            Compare("2", scn, Sub(f)
                                  ' Only the units both flows share are listed (unit 0), then a row that says the flows differ.
                                  Dim flow As DataGridView = Grid(f, "dataGridViewScnData")
                                  Assert.Equal(2, flow.RowCount)
                                  ' Column 3 shows the unit number and the title joined by a dot.
                                  Assert.Equal("0.Check A", flow(3, 0).Value)
                                  Assert.Equal({"GAIN&:1", "MODE$:-2"}, Results(Grid(f, "dataGridViewSceneVariable")))
                              End Sub)
        Finally
            IO.File.Delete(definition)
        End Try
        ' The file was read through the last (empty) scene, which is cleared again.
        Assert.False(IO.Directory.Exists(IO.Path.Combine(dir, "scenes", "3")))
        ' The current scene number is still 0 after the compare.
        Assert.Equal("0", HostData.Value("state.txt", "sceneNo"))
    End Sub

    <Fact>
    Public Sub SceneFileSourceThatFailsToLoadStopsTheCompare()
        Dim dir As String = HostData.Fresh()
        IO.File.WriteAllText(IO.Path.Combine(dir, "state.txt"), "sceneNo=0" & vbLf & "sceneCount=4" & vbLf)
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "scenes", "0"))
        IO.File.WriteAllText(IO.Path.Combine(dir, "scenes", "0", "scene.txt"), "sceneTitle=Live" & vbLf & "variableListEx=GAIN&:RW:gain:1" & vbLf)
        ' Outside command-line mode a load error is shown and the program goes on.
        SettingComparer.MessageMgr.SetLanguage("SettingComparer")
        ' StatusManager.Initialize is called with False before the form is built.
        GetType(SettingComparer.TargetData).Assembly.GetType("SettingComparer.StatusManager").GetMethod("Initialize").Invoke(Nothing, New Object() {False})
        ' The source is a scene file that is not there; the destination is scene 0.
        Dim earlier As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim f As New SettingComparer.FZ_SettingCompareForm(2, 0, IO.Path.Combine(dir, "missing.scn"), 0, 1, "", 0, Nothing)
        Dim variables As Integer = -1
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               ' The form under test and any windows already open are left out, so
                               ' only new visible dialogs count.
                               Dim others As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot f AndAlso x.Visible AndAlso Not earlier.Contains(x)).ToList()
                               ' The load error is answered with OK; the progress dialog closes by itself.
                               For Each d As Form In others.Where(Function(x) TypeOf x IsNot SettingComparer.ProgressDialog)
                                   ' BeginInvoke queues the assignment for the dialog to run from
                                   ' its own message processing, not from inside this tick.
                                   d.BeginInvoke(New MethodInvoker(Sub() d.DialogResult = DialogResult.OK))
                               Next
                               ' The tick waits until no extra window is left and the form is
                               ' visible before reading the grid.
                               If others.Count > 0 OrElse Not f.Visible Then Return
                               t.Stop()
                               variables = Grid(f, "dataGridViewSceneVariable").RowCount
                               CType(f.Controls.Find("btnClose", True)(0), Button).PerformClick()
                           End Sub
        t.Start()
        ' ShowDialog blocks here, and the timer ticks inside its message loop.
        f.ShowDialog()
        t.Stop()
        ' Nothing of the failed source is compared, so no variable row is listed.
        Assert.Equal(0, variables)
    End Sub
End Class
