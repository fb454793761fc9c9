Imports Xunit

Public Class T038_ModelDictionaryUI
    ''' <summary>
    ''' Searches the form's whole control tree by name and casts the first match to T. It throws if
    ''' nothing matches or the type differs.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A dictionary of 36 characters: "0" has models 0 and 1, "1" has model 0; shown.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As ModelDictionary_UI.NormalForm
        ' Caller entries follow the default parameter lines, so a test can add keys such as
        ' checkMemory to the same unit.
        HostData.Fresh()
        ' Each per-character parameter holds 36 three-digit groups, one for each character of the
        ' 36-character string. For example, 36 copies of "060" give every character a correlation
        ' of 60. The modelNum value "21" followed by 34 zeros gives character "0" two models,
        ' character "1" one model, and every other character none.
        HostData.Unit(0, "ModelDictionary", "Dic", {"string=0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ",
            "lowerCorrelation=" & String.Concat(Enumerable.Repeat("060", 36)), "roughCandidate=" & String.Concat(Enumerable.Repeat("010", 36)),
            "detailCandidate=" & String.Concat(Enumerable.Repeat("005", 36)), "modelNum=21" & New String("0"c, 34),
            "standardX=100", "standardY=50"}.Concat(data).ToArray())
        ' This line is appended to unit0.txt after HostData.Unit has written the file, so that
        ' call must come first.
        IO.File.AppendAllLines(IO.Path.Combine(HostData.Folder(), "scenes", "0", "unit0.txt"), {"n:10001=1100010000" & New String("0"c, 170)})
        ' The form reads its unit number from this shared state. exitMode is reset so that later
        ' checks see only what the form sets.
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.exitMode = 0
        Dim f As New ModelDictionary_UI.NormalForm()
        f.Show()
        Return f
    End Function

    ''' <summary>Runs action while a timer closes the first message that opens with the given answer; True if one opened.</summary>
    Private Shared Function AnswerMessage(ByVal answer As DialogResult, ByVal action As Action) As Boolean
        Dim shown As Boolean = False
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim dlg As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                    If dlg Is Nothing Then Return
                                    ' The timer stops before answering, so the same timer cannot
                                    ' also answer a later dialog.
                                    closer.Stop()
                                    shown = True
                                    dlg.DialogResult = answer
                                End Sub
        closer.Start()
        action()
        ' Stopping again covers the case where no dialog ever opened, so the timer cannot fire
        ' during a later step.
        closer.Stop()
        Return shown
    End Function

    <Fact>
    Public Sub TheModelsOfEachCharacterAreListedAndAStarInTheStringBecomesADash()
        Using f As ModelDictionary_UI.NormalForm = Open()
            Dim chars As ListView = Find(Of ListView)(f, "listIndex")
            ' Each row of the character list gives the character and its model count: "0" has 2
            ' and "1" has 1, taken from modelNum.
            Assert.Equal({"0", "2"}, {chars.Items(0).Text, chars.Items(0).SubItems(1).Text})
            Assert.Equal({"1", "1"}, {chars.Items(1).Text, chars.Items(1).SubItems(1).Text})
            Dim models As ListView = Find(Of ListView)(f, "listModel")
            ' Models 0 and 1 of character "0" show the standard position (100,50). The third row,
            ' past its model count, shows nothing.
            Assert.Equal({"(100,50)", "(100,50)", ""}, {models.Items(0).SubItems(1).Text, models.Items(1).SubItems(1).Text, models.Items(2).SubItems(1).Text})
            Assert.False(Find(Of Control)(f, "btnEntry").Enabled)
            Assert.True(Find(Of Control)(f, "btnEdit").Enabled)

            ' The third keyboard holds characters 24 to 35 of the string, from "O" to "Z". The "*"
            ' typed there sits at position 34.
            Dim third As FZ_CustomControl.SoftKeyboard = Find(Of FZ_CustomControl.SoftKeyboard)(f, "string3")
            ' Entering "*" opens a message, which is answered with OK. The "*" is then stored as
            ' "-" both in the box and in the unit string, and the character list row 34 shows it.
            Assert.True(AnswerMessage(DialogResult.OK, Sub() third.TextString = "OPQRSTUVWX*Z"))
            Assert.Equal("OPQRSTUVWX-Z", third.TextString)
            Assert.Equal("0123456789ABCDEFGHIJKLMNOPQRSTUVWX-Z", HostData.Value("scenes/0/unit0.txt", "d:string"))
            Assert.Equal("-", chars.Items(34).Text)
        End Using
    End Sub

    <Fact>
    Public Sub AParameterGoesToEveryCharacterAtOnceOrToTheOneSelected()
        Using f As ModelDictionary_UI.NormalForm = Open()
            ' Page 1 holds the parameter list. While cbAllSet is checked, the list stays disabled.
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Dim list As ListView = Find(Of ListView)(f, "listParam")
            Dim corr As FZ_CustomControl.ValueSetControl = Find(Of FZ_CustomControl.ValueSetControl)(f, "vsCorr")
            Assert.Equal("60", list.Items(5).SubItems(1).Text)
            Assert.False(list.Enabled)
            corr.Value = 70
            ' An operateIndexNo of -1 sends the value to all characters at once, so all 36 rows
            ' then show 70.
            Assert.Equal("-1", HostData.Value("scenes/0/unit0.txt", "d:operateIndexNo"))
            Assert.Equal("70", HostData.Value("scenes/0/unit0.txt", "d:lowerCorrelation"))
            Assert.Equal(36, list.Items.Cast(Of ListViewItem).Count(Function(i) i.SubItems(1).Text = "70"))

            ' Unchecking cbAllSet enables the list. The next value then goes only to the selected
            ' first character, index 0, and row 1 keeps 70.
            Find(Of FZ_CustomControl.CheckBoxEx)(f, "cbAllSet").Checked = False
            Assert.True(list.Enabled)
            corr.Value = 40
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:operateIndexNo"))
            Assert.Equal({"40", "70"}, {list.Items(0).SubItems(1).Text, list.Items(1).SubItems(1).Text})
        End Using
    End Sub

    <Fact>
    Public Sub AChosenCharacterShowsAndKeepsItsOwnValues()
        ' Builds 108 keys, three parameters for each of the 36 characters. Character 05 gets 75,
        ' 12 and 7, and every other character gets 1.
        Dim perCharacter = From i In Enumerable.Range(0, 36), p In {"lowerCorrelation", "roughCandidate", "detailCandidate"}
                           Select p & i.ToString("00") & "=" & If(i <> 5, "1", If(p = "lowerCorrelation", "75", If(p = "roughCandidate", "12", "7")))
        Using f As ModelDictionary_UI.NormalForm = Open(perCharacter.ToArray())
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Find(Of FZ_CustomControl.CheckBoxEx)(f, "cbAllSet").Checked = False
            Dim list As ListView = Find(Of ListView)(f, "listParam")
            ' Focus and selection are set the way a user click sets them, so the list's selection
            ' handling loads character 5 into the value controls.
            list.Focus()
            list.Items(5).Focused = True
            list.Items(5).Selected = True
            Assert.Equal({"75", "12", "7"}, {list.Items(5).SubItems(1).Text, list.Items(5).SubItems(2).Text, list.Items(5).SubItems(3).Text})
            Assert.Equal(12.0, Find(Of FZ_CustomControl.ValueSetControl)(f, "vsRCand").Value)
            Assert.Equal({"75", "12", "7"}, {HostData.Value("scenes/0/unit0.txt", "d:lowerCorrelation05"), HostData.Value("scenes/0/unit0.txt", "d:roughCandidate05"), HostData.Value("scenes/0/unit0.txt", "d:detailCandidate05")})
            ' The character chosen before keeps its own values.
            Assert.Equal({"1", "1", "1"}, {HostData.Value("scenes/0/unit0.txt", "d:lowerCorrelation00"), HostData.Value("scenes/0/unit0.txt", "d:roughCandidate00"), HostData.Value("scenes/0/unit0.txt", "d:detailCandidate00")})
            ' A value set for the character goes to its own data, and the list read back from the unit shows it.
            Find(Of FZ_CustomControl.ValueSetControl)(f, "vsCorr").Value = 80
            ' Leaving the page and coming back rebuilds the list from unit data. The 80 in row 5
            ' therefore proves it was stored.
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 0
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Assert.Equal({"80", "1"}, {list.Items(5).SubItems(1).Text, list.Items(4).SubItems(1).Text})
            Assert.Equal("80", HostData.Value("scenes/0/unit0.txt", "d:lowerCorrelation05"))
        End Using
    End Sub

    <Fact>
    Public Sub OKAsksFirstWhenTheMemoryCheckFails()
        ' With checkMemory=1, OK first asks a question. Answering No keeps the form open.
        ' Answering Yes ends the setup with exitMode 1.
        Using f As ModelDictionary_UI.NormalForm = Open("checkMemory=1")
            Assert.True(AnswerMessage(DialogResult.No, Sub() Find(Of Button)(f, "btnOK").PerformClick()))
            Assert.True(f.Visible)
            Assert.True(AnswerMessage(DialogResult.Yes, Sub() Find(Of Button)(f, "btnOK").PerformClick()))
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub AClickOnASwitchButtonLandsOnItAndShowsItsOwnPage()
        Using f As ModelDictionary_UI.NormalForm = Open()
            Dim buttons As Control = Find(Of Control)(f, "tsbNormal")
            Assert.Equal(3, buttons.Controls.Count)
            ' The loop runs from page 2 down to 0, so each click moves the tab away from the page
            ' shown before it, starting from page 0.
            For i As Integer = 2 To 0 Step -1
                ' The control a click at the middle of the button reaches: the one on top at that point.
                Dim target As Point = buttons.Controls(i).PointToScreen(New Point(buttons.Controls(i).Width \ 2, buttons.Controls(i).Height \ 2))
                Dim hit As Control = f
                ' Descends through GetChildAtPoint until no child lies under the point, giving the
                ' innermost control there.
                Do While hit.GetChildAtPoint(hit.PointToClient(target)) IsNot Nothing
                    hit = hit.GetChildAtPoint(hit.PointToClient(target))
                Loop
                Assert.Same(buttons.Controls(i), hit)
                ' OnClick is protected, so reflection raises it on the control the point reached.
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(hit, {EventArgs.Empty})
                Assert.Equal(i, Find(Of TabControl)(f, "tcNormal").SelectedIndex)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AClickOnAModelBoxSelectsThatCharacterAndModelForEntry()
        Using f As ModelDictionary_UI.NormalForm = Open()
            ' The box of character "1" (second row of the first column), model 2: x 100..132, y 53..85.
            GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of Control)(f, "imgModel"), {New MouseEventArgs(MouseButtons.Left, 1, 110, 60, 0)})
            ' A mouse-up at (110,60) falls inside that box, so character row 1 and model row 2
            ' become selected and entry is enabled.
            Assert.Equal(1, Find(Of ListView)(f, "listIndex").SelectedIndices(0))
            Assert.Equal(2, Find(Of ListView)(f, "listModel").SelectedIndices(0))
            Assert.True(Find(Of Control)(f, "btnEntry").Enabled)
            Assert.Equal("StrModel7", Find(Of FZ_CustomControl.ImageButton)(f, "btnEntry").DataIdent)
            Find(Of Button)(f, "btnEntry").PerformClick()
            ' Pressing entry passes the model number 7 to the figure setting control, matching the
            ' number in the entry button's DataIdent.
            Assert.Equal(7, Find(Of FZ_CustomControl.FigureSetControl)(f, "figsetSetting").DataIdentNum_Figure)
        End Using
    End Sub
End Class
