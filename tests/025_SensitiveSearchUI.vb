Imports Xunit

Public Class T025_SensitiveSearchUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control (on any tab page).</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' Raises Click through the protected OnClick. PerformClick is skipped for a button that
        ' cannot be selected, such as one on a page that is not shown.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The user types a number into the n-th box (from the left) of a limit box and presses Enter.</summary>
    Private Shared Sub Type(ByVal limit As Control, ByVal n As Integer, ByVal text As String)
        ' The text boxes of the limit box are ordered by left edge, so n = 0 is the leftmost.
        ' ElementAt throws when there are fewer than n + 1 boxes.
        Dim box As TextBox = limit.Controls.OfType(Of TextBox)().OrderBy(Function(b) b.Left).ElementAt(n)
        box.Text = text
        ' Enter goes through the protected OnKeyDown, as a real key press after typing would
        ' arrive.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>A sensitive search unit with a measured result; its NormalForm shown.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As SensitiveSearch_UI.NormalForm
        HostData.Fresh()
        ' Every form opens with correlation 87.5, X 120.25, count 2 and a model present. Extra
        ' data lines follow these.
        HostData.Unit(0, "SensitiveSearch", "Search", {"correlation=87.5", "searchPositionX=120.25", "count=2", "ModelExistState=1", "modelState=1"}.Concat(data).ToArray())
        ProcItemForm.Initialize.unitNo = 0
        ' Reset so a later check sees only this form's result.
        ProcItemForm.Initialize.exitMode = 0
        Dim f As New SensitiveSearch_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub MeasuringShowsTheResultAndModelDisplaySwitchesTheImage()
        Using f As SensitiveSearch_UI.NormalForm = Open()
            Click(Find(Of Button)(f, "btnMeassure"))
            ' Measuring writes autoMeasure 0. Results show with four decimals, 87.5 as "87.5000"
            ' and 120.25 as "120.2500", and the count as an integer.
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:autoMeasure"))
            Assert.Equal({"87.5000", "120.2500", "2"}, {"lblSoukanVal", "lblSerchXVal", "lblCountVal"}.Select(Function(n) Find(Of Control)(f, n).Text).ToArray())

            Click(Find(Of Button)(f, "btnModelDisp"))
            ' Model display writes dispimagekind 1, switches to image 20004 and disables the
            ' figure editor.
            Assert.Equal("1", HostData.Value("scenes/0/unit0.txt", "d:dispimagekind"))
            Assert.Equal(20004, Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain").subNo)
            Assert.False(Find(Of Control)(f, "figsetSetting").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OKIsRefusedWhileMemoryIsShort()
        Using f As SensitiveSearch_UI.NormalForm = Open("checkMemory=1")
            Dim shown As Boolean = False
            ' The timer runs on the UI thread while OK's modal message loop pumps. It closes the
            ' first message dialog it finds and stops, so it handles that one only.
            Dim closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        Dim dlg As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                        If dlg Is Nothing Then Return
                                        closer.Stop()
                                        shown = True
                                        dlg.Close()
                                    End Sub
            closer.Start()
            Click(Find(Of Button)(f, "btnOK"))
            closer.Stop()
            Assert.True(shown)
            ' With checkMemory=1, OK shows the message, keeps the form open and leaves
            ' displayParameter unwritten.
            Assert.True(f.Visible)
            Assert.Null(HostData.Value("scenes/0/unit0.txt", "d:displayParameter"))
        End Using
        Using f As SensitiveSearch_UI.NormalForm = Open("checkMemory=0", "displayParameter=1")
            ' With checkMemory=0 the same click closes with OK and turns displayParameter from 1
            ' to 0.
            Click(Find(Of Button)(f, "btnOK"))
            Assert.Equal(DialogResult.OK, f.DialogResult)
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:displayParameter"))
        End Using
    End Sub

    <Fact>
    Public Sub JudgeLimitsTypedOnTheMeasurementPageAreKeptAndStoredSettingsShow()
        HostData.Fresh()
        HostData.Unit(2, "SensitiveSearch", "Search", "upperCorrelation=95", "rotation=1", "ModelExistState=1", "modelState=1")
        ProcItemForm.Initialize.unitNo = 2
        ' Normal operating mode is set before the presenter builds the form for unit 2.
        ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNormal
        Using form As Form = New DaltaRio.UnitPropertyPresenter2(New DaltaRio.Model(), Nothing, 2).CreateForm()
            form.Show()
            Dim pages As TabControl = Find(Of TabControl)(form, "tcNormal")
            ' Page 4 is selected so its limit boxes are shown. The check below makes sure limValue
            ' sits on that page.
            pages.SelectedIndex = 4
            Dim correlation As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(form, "limValue")
            Assert.Same(pages.TabPages(4), correlation.Parent.Parent)
            Assert.Equal(95.0, correlation.UppValue)
            Assert.True(Find(Of CheckBox)(form, "chkTurn1").Checked)
            ' 80 in the leftmost box sets the lower correlation limit, and 3 in limCount's second
            ' box sets the upper count. The stored upper limit 95 stays.
            Type(correlation, 0, "80")
            Type(Find(Of Control)(form, "limCount"), 1, "3")
            Find(Of Button)(form, "btnOK").PerformClick()
        End Using
        ' Ends the setup only after the form has been disposed. The result, setupExitMode 1 in
        ' state.txt, is checked below.
        ProcItemForm.Initialize.EndSetupUnit()
        Assert.Equal({"80", "95", "3", "1"}, {"lowerCorrelation", "upperCorrelation", "upperCount", "rotation"}.Select(Function(k) HostData.Value("scenes/0/unit2.txt", "d:" & k)).ToArray())
        Assert.Equal("1", HostData.Value("state.txt", "setupExitMode"))
    End Sub

    <Fact>
    Public Sub AModelFigureDrawnOnAKindTwoAreaIsKeptWithoutAWarningUnlessTheUnitKeepsItsOwn()
        Using f As SensitiveSearch_UI.NormalForm = Open("GetAreaItemKind=2")
            Dim shown As Boolean = False
            ' Unlike the timer above, this one keeps running, so it notices a dialog at any point
            ' in the test.
            Dim closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        Dim dlg As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                        If dlg Is Nothing Then Return
                                        shown = True
                                        dlg.Close()
                                    End Sub
            closer.Start()
            Dim figset As FZ_CustomControl.FigureSetControl = Find(Of FZ_CustomControl.FigureSetControl)(f, "figsetSetting")
            ' &H10018 is 65560. The figure is stored as "0,65560,1,10,20,200,150", its words
            ' preceded by 0, and no dialog appears.
            figset.SetFigureData({&H10018, 1, 10, 20, 200, 150})
            Assert.False(shown)
            Assert.Equal("0,65560,1,10,20,200,150", HostData.Value("scenes/0/unit0.txt", "f0"))

            ' The unit keeps the figure it has stored instead of the one drawn, and the form hears of the change.
            Dim unitFile As String = IO.Path.Combine(HostData.Folder(), "scenes", "0", "unit0.txt")
            ' Only the f0 line is replaced; all other data lines stay.
            IO.File.WriteAllLines(unitFile, IO.File.ReadAllLines(unitFile).Select(Function(l) If(l.StartsWith("f0="), "f0=0,65560,1,30,40,120,90", l)).ToArray())
            ' The change handler is invoked directly. The form now shows the dialog, loads the
            ' stored figure into the editor and leaves the stored line as it is.
            f.GetType().GetMethod("figsetSetting_FigureChanged", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {figset, EventArgs.Empty})
            closer.Stop()
            Assert.True(shown)
            Dim held() As Integer = Nothing
            figset.GetFigureData(held)
            Assert.Equal({&H10018, 1, 30, 40, 120, 90}, held)
            Assert.Equal("0,65560,1,30,40,120,90", HostData.Value("scenes/0/unit0.txt", "f0"))
        End Using
    End Sub
End Class
