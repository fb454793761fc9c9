Imports Xunit

''' <summary>
''' Exercises the 2D code reading unit's screens: the unit screen opened through the presenter, the
''' normal form and the nonstop form. Open merges a fixed read result with each test's extra data
''' into unit 0, resets the exit mode and shows the chosen form. Click and Type act as the user, and
''' the assertions read the stored unit entries back from the host data.
''' </summary>
Public Class T009_A2dcr2UI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control (on any tab page).</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' Calls the protected OnClick by reflection, so Click handlers run without the
        ' selectability check that PerformClick makes.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>A 2D code unit with a read result; the form of the given type shown.</summary>
    Private Shared Function Open(Of F As {Form, New})(ByVal ParamArray data() As String) As F
        HostData.Fresh()
        ' The extra entries follow the base ones, so a test can add keys to the fixed read result
        ' of 5 characters, "HELLO".
        HostData.Unit(0, "2dcr2", "Code", {"decodeCharNum=5", "decodeCharStr=HELLO", "code_color=1", "timeout=500"}.Concat(data).ToArray())
        ProcItemForm.Initialize.unitNo = 0
        ' The exit mode is shared static state that an earlier test may have left at 1, so it is
        ' reset here.
        ProcItemForm.Initialize.exitMode = 0
        Dim form As New F()
        form.Show()
        Return form
    End Function

    ''' <summary>The user types a number or a text into the box of a control and presses Enter.</summary>
    Private Shared Sub Type(ByVal c As Control, ByVal text As String)
        ' Takes the first text box inside the composite control, the box the user types into.
        Dim box As TextBox = c.Controls.OfType(Of TextBox)().First()
        box.Text = text
        ' Enter makes the control take the typed text as a user's entry.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    <Fact>
    Public Sub SettingsTypedOnTheScreenOfTheUnitAreKeptByOK()
        HostData.Fresh()
        ' Written here rather than through Open, because this test needs its own data without the
        ' fixed read result and opens the screen through the presenter.
        HostData.Unit(0, "2dcr2", "Code", "timeout=789", "lowerOverallGrade=2.5", "judgeCompString=HEL")
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNormal
        ' The presenter builds the screen for the unit number set above; the form is disposed
        ' before EndSetupUnit runs.
        Using form As Form = New DaltaRio.UnitPropertyPresenter2(New DaltaRio.Model(), Nothing, 0).CreateForm()
            form.Show()
            Assert.Equal(789.0, Find(Of FZ_CustomControl.NumericBox)(form, "numTimeout").Value)
            Assert.Equal(2.5, Find(Of FZ_CustomControl.ValueSetControl)(form, "vscJudgeGrade0NS").Value)
            Find(Of TabControl)(form, "tcNormal").SelectedIndex = 1
            ' The detailed setting button is pressed on tab 1 before anything is typed.
            Find(Of Button)(form, "btnDetailedSetting").PerformClick()
            Type(Find(Of Control)(form, "numTimeout"), "1234")
            Type(Find(Of Control)(form, "skbJudgeCompStr"), "HELLO")
            Find(Of Button)(form, "btnOK").PerformClick()
        End Using
        ProcItemForm.Initialize.EndSetupUnit()
        ' OK stores both typed values, and setupExitMode 1 in state.txt; all three are checked
        ' after EndSetupUnit.
        Assert.Equal({"1234", "HELLO", "1"}, {HostData.Value("scenes/0/unit0.txt", "d:timeout"), HostData.Value("scenes/0/unit0.txt", "d:judgeCompString"), HostData.Value("state.txt", "setupExitMode")})
    End Sub

    <Fact>
    Public Sub TeachingAndMeasuringRunFromTheScreenAndShowTheirResults()
        Using f As A2dcr2_UI.NormalForm = Open(Of A2dcr2_UI.NormalForm)("referencePosX=120", "Judge=-12")
            ' The read count and string come from decodeCharNum and decodeCharStr in Open's base
            ' data.
            Assert.Equal({"5", "HELLO"}, {Find(Of Control)(f, "lblReadStrNumOut").Text, Find(Of Control)(f, "lblCompStrOut").Text})
            Assert.Equal(1, Find(Of ComboBox)(f, "cmbCodeColor").SelectedIndex)
            ' The result list is filled with 36 rows, although no compare string is set.
            Assert.Equal(36, Find(Of ListView)(f, "listIndex").Items.Count)

            Click(Find(Of Button)(f, "btnTeaching"))
            ' Teaching leaves teachingExcute at 0 in the store and loads the reference position,
            ' 120, into the position control.
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:teachingExcute"))
            Assert.Equal(120.0, Find(Of FZ_CustomControl.StandardSet)(f, "stdsetRefPos").PositionX)

            Dim shown As Boolean = False
            ' Measuring shows a modal message dialog. The timer ticks in that dialog's message
            ' loop, notes that it appeared and closes it.
            Dim closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        Dim dlg As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                        If dlg Is Nothing Then Return
                                        closer.Stop()
                                        shown = True
                                        dlg.Close()
                                    End Sub
            closer.Start()
            Click(Find(Of Button)(f, "btnMeasureExcute"))
            ' Stopped in case no dialog appeared; shown then stays False and the assertion below
            ' fails.
            closer.Stop()
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:autoMeasure"))
            Assert.True(shown)
        End Using
    End Sub

    <Fact>
    Public Sub TheResultListShowsTheCompareStringOfTheKeyItsEditorIsBoundTo()
        Using f As A2dcr2_UI.NormalForm = Open(Of A2dcr2_UI.NormalForm)("compString07=SEVEN")
            ' Key 07 fills row 7, with rows counted from 0, and the compare string sits in the
            ' second column.
            Assert.Equal("SEVEN", Find(Of ListView)(f, "listIndex").Items(7).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheNonstopFormWritesTheJudgeSettingsOnOKOnly()
        ' Both openings use the same data, so the second form starts from it apart from what
        ' Cancel or OK wrote to the store.
        Dim data() As String = {"lowerCharNum=1", "upperCharNum=20", "judgeCompString=HELLO", "judgeCompWildcard=1"}
        Using f As A2dcr2_UI.NonstopForm = Open(Of A2dcr2_UI.NonstopForm)(data)
            Find(Of FZ_CustomControl.SoftKeyboard)(f, "skbJudgeCompStrNS").TextString = "WORLD"
            Find(Of Button)(f, "btnCancel").PerformClick()
        End Using
        ' Cancel leaves the original compare string stored.
        Assert.Equal("HELLO", HostData.Value("scenes/0/unit0.txt", "d:judgeCompString"))
        Using f As A2dcr2_UI.NonstopForm = Open(Of A2dcr2_UI.NonstopForm)(data)
            ' The reopened form shows the stored string, not the one typed before Cancel.
            Assert.Equal("HELLO", Find(Of FZ_CustomControl.SoftKeyboard)(f, "skbJudgeCompStrNS").TextString)
            Find(Of FZ_CustomControl.SoftKeyboard)(f, "skbJudgeCompStrNS").TextString = "WORLD"
            Find(Of FZ_CustomControl.CheckBoxEx)(f, "chkJudgeConpWildcardNS").Checked = False
            Find(Of FZ_CustomControl.LimitBox)(f, "limReadStrNumNS").UppValue = 8
            Find(Of Button)(f, "btnOK").PerformClick()
        End Using
        ' OK writes all three changed settings: the string, the wildcard flag cleared to 0 and the
        ' upper character count of 8.
        Assert.Equal("WORLD", HostData.Value("scenes/0/unit0.txt", "d:judgeCompString"))
        Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:judgeCompWildcard"))
        Assert.Equal("8", HostData.Value("scenes/0/unit0.txt", "d:upperCharNum"))
    End Sub
End Class
