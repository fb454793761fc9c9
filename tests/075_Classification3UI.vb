Imports System.IO
Imports Xunit

Public Class T075_Classification3UI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Unit 1 holds a classification whose index 0 has models 0 and 1 registered, with the given data.</summary>
    Private Shared Sub Classification(ByVal ParamArray data() As String)
        Dim dir As String = HostData.Fresh()
        ' The index and model names for entry 000 come first, and the caller's lines follow them.
        HostData.Unit(1, "Classification3", "Classify", {"IndexName000=Bolt", "ModelName000=M0"}.Concat(data).ToArray())
        ' The "n:10002" value is 1000 characters long: "11" followed by 998 zeros. exeSearch000 to
        ' exeSearch199 are then added, with only entry 0 set to 1.
        File.AppendAllLines(Path.Combine(dir, "scenes", "0", "unit1.txt"), {"n:10002=11" & New String("0"c, 998)}.Concat(Enumerable.Range(0, 200).Select(Function(i) "d:exeSearch" & i.ToString("000") & "=" & If(i = 0, "1", "0"))))
        ProcItemForm.Initialize.unitNo = 1
    End Sub

    ''' <summary>The classification unit's NormalForm shown.</summary>
    Private Shared Function Open() As Classification3_UI.NormalForm
        Classification()
        ProcItemForm.Initialize.exitMode = 0
        Dim f As New Classification3_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheIndexListShowsTheUnitsModelsAndTheRegionTabEditsTheRegionFigure()
        Using f As Classification3_UI.NormalForm = Open()
            Dim indexes As ListView = Find(Of ListView)(f, "listIndex")
            ' There is one row per exeSearch entry. Row 0 is checked because exeSearch000 is 1,
            ' and it shows the index name and a model count of 2.
            Assert.Equal(200, indexes.Items.Count)
            Assert.Equal({"Bolt", "2"}, {indexes.Items(0).SubItems(1).Text, indexes.Items(0).SubItems(2).Text})
            Assert.True(indexes.Items(0).Checked)
            Assert.Equal("Bolt", Find(Of FZ_CustomControl.SoftKeyboard)(f, "skbIndex").TextString)

            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Dim figure As FZ_CustomControl.FigureSetControl = Find(Of FZ_CustomControl.FigureSetControl)(f, "figsetModel")
            Assert.Equal("areaFigure180", figure.DataIdent)
            Assert.Equal(180, figure.DataIdentNum_Figure)

            ' OnClick is invoked through reflection instead of PerformClick; the OK handler is
            ' expected to set DialogResult to OK.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of Button)(f, "btnOK"), {EventArgs.Empty})
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsChangedOnTheMeasurementPageAreKeptAndStoredOnesShow()
        ' Classification is called directly instead of Open, because here the form comes from the
        ' presenter, which needs operateMode set first.
        Classification("upperCorrelation=95", "candidateLevel=55")
        ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNormal
        Using form As Form = New DaltaRio.UnitPropertyPresenter2(New DaltaRio.Model(), Nothing, 1).CreateForm()
            form.Show()
            Dim pages As TabControl = Find(Of TabControl)(form, "tcNormal")
            pages.SelectedIndex = 2
            Dim correlation As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(form, "limCorr")
            ' The correlation box sits on page 2, inside a container on that page.
            Assert.Same(pages.TabPages(2), correlation.Parent.Parent)
            Assert.Equal(95.0, correlation.UppValue)
            Assert.Equal(55.0, Find(Of FZ_CustomControl.ValueSetControl)(form, "valCandidateLv").Value)
            ' The leftmost TextBox of the LimitBox is edited, and the Enter key sent through
            ' OnKeyDown commits 70; afterwards it is stored as lowerCorrelation.
            Dim box As TextBox = correlation.Controls.OfType(Of TextBox)().OrderBy(Function(b) b.Left).First()
            box.Text = "70"
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
            ' The rotation range stays disabled until the rotate check box is clicked.
            Assert.False(Find(Of Control)(form, "limTurnRange").Enabled)
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of CheckBox)(form, "chkRotate"), {EventArgs.Empty})
            Assert.True(Find(Of Control)(form, "limTurnRange").Enabled)
            Find(Of Button)(form, "btnOK").PerformClick()
        End Using
        ' EndSetupUnit runs after the form is closed. The stored data then holds the edited lower
        ' value, the unchanged upper 95 and rotation 1, and setupExitMode is 1.
        ProcItemForm.Initialize.EndSetupUnit()
        Assert.Equal({"70", "95", "1"}, {"lowerCorrelation", "upperCorrelation", "rotation"}.Select(Function(k) HostData.Value("scenes/0/unit1.txt", "d:" & k)).ToArray())
        Assert.Equal("1", HostData.Value("state.txt", "setupExitMode"))
    End Sub
End Class
