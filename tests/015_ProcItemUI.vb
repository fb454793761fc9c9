Imports Xunit

Public Class T015_ProcItemUI
    ''' <summary>Unit 3 of host data: a scene switch with sceneNo 5; its setup begun as ProcItem_UI's Main begins it.</summary>
    Private Shared Function OpenSceneUnit() As Form
        HostData.Fresh()
        HostData.Unit(3, "Scene", "Scene switch", "sceneNo=5")
        ProcItemForm.Initialize.unitNo = 3
        ' Normal operate mode is set before the presenter builds the form, as the summary's setup
        ' requires.
        ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNormal
        ' The presenter works on a fresh model and unit 3, with Nothing as its second argument.
        ' CreateForm returns the unit's screen, and the caller shows it.
        Dim presenter As New DaltaRio.UnitPropertyPresenter2(New DaltaRio.Model(), Nothing, 3)
        Dim form As Form = presenter.CreateForm()
        form.Show()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub SceneUnitOpensItsScreenAndOKKeepsTheNewSceneNumber()
        Using form As Form = OpenSceneUnit()
            ' The title is expected as the unit number, a dot, and the unit's name.
            Assert.Equal("3.Scene switch", form.Text)
            Dim val As FZ_CustomControl.ValueSetControl = Find(Of FZ_CustomControl.ValueSetControl)(form, "valSceneNo")
            Assert.Equal(5.0, val.Value)
            val.Value = 7
            Find(Of Button)(form, "btnOK").PerformClick()
        End Using
        ' EndSetupUnit runs after the form is disposed. Only then are the stored scene number and
        ' setupExitMode 1 checked, so both are expected to be in place once setup ends.
        ProcItemForm.Initialize.EndSetupUnit()
        Assert.Equal("7", HostData.Value("scenes/0/unit3.txt", "d:sceneNo"))
        Assert.Equal("1", HostData.Value("state.txt", "setupExitMode"))
    End Sub

    <Fact>
    Public Sub CancelKeepsTheSceneNumberReadAtTheStart()
        Using form As Form = OpenSceneUnit()
            Find(Of FZ_CustomControl.ValueSetControl)(form, "valSceneNo").Value = 7
            ' Cancel comes after the value was already set to 7, yet the test expects the 5 read
            ' at the start to be stored.
            Find(Of Button)(form, "btnCancel").PerformClick()
        End Using
        ProcItemForm.Initialize.EndSetupUnit()
        Assert.Equal("5", HostData.Value("scenes/0/unit3.txt", "d:sceneNo"))
    End Sub

    <Fact>
    Public Sub NonstopModeOpensTheNonstopFormOfTheUnitsPart()
        HostData.Fresh()
        HostData.Unit(2, "CircularScanEdgePosition", "Circle")
        ProcItemForm.Initialize.unitNo = 2
        ' CreateNonstopForm is a private Shared method of ProcItem_UI.Program, reached by
        ' reflection. For ident CircularScanEdgePosition the expected form type is
        ' CircularScanEdgePosition_UI.NonstopForm. For an ident with no such form, it returns
        ' Nothing.
        Dim program As Type = Reflection.Assembly.Load("ProcItem_UI").GetType("ProcItem_UI.Program")
        Dim create As Reflection.MethodInfo = program.GetMethod("CreateNonstopForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Using form As Form = CType(create.Invoke(Nothing, New Object() {2, "CircularScanEdgePosition"}), Form)
            Assert.Equal("CircularScanEdgePosition_UI.NonstopForm", form.GetType().FullName)
        End Using
        Assert.Null(create.Invoke(Nothing, New Object() {2, "NoSuchItem"}))
    End Sub

    <Fact>
    Public Sub UnitWithAUiDescriptionOpensItsPagesAndOKKeepsTheEditedValue()
        HostData.Fresh()
        HostData.Unit(4, "T015Item", "Described unit", "threshold=5", "editableData=threshold")
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the test binaries' folder until a folder holding tests/data is found, so
        ' the XML fixtures are found wherever the build output lies.
        While Not IO.Directory.Exists(IO.Path.Combine(root, "tests", "data"))
            root = IO.Path.GetDirectoryName(root.TrimEnd(IO.Path.DirectorySeparatorChar))
        End While
        ' CreateDirectory returns the folder's info even when the folder already exists, so
        ' FullName is always usable.
        Dim xmlDir As String = IO.Directory.CreateDirectory(IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), "XML")).FullName
        Dim files As String() = {"T015Item_IXVANOR.xml", "T015Item_Define.xml"}
        For Each name As String In files
            ' Overwrite is True, so a file left by an earlier run does not make the copy fail.
            IO.File.Copy(IO.Path.Combine(root, "tests", "data", "015_ProcItemUI", name), IO.Path.Combine(xmlDir, name), True)
        Next
        ProcItemForm.Initialize.unitNo = 4
        ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNormal
        ' The Finally block deletes the copied XML files whether or not the form steps throw. The
        ' stored-value asserts therefore run after cleanup.
        Try
            Using form As Form = New DaltaRio.UnitPropertyPresenter2(New DaltaRio.Model(), Nothing, 4).CreateForm()
                form.Show()
                ' Single throws unless there is exactly one tab control and exactly one page. The
                ' page title "Parameters" is expected to come from the copied XML description.
                Dim page As TabPage = form.Controls.OfType(Of TabControl)().Single().TabPages.Cast(Of TabPage)().Single()
                Assert.Equal("Parameters", page.Text)
                Dim grid As DataGridView = page.Controls(0).Controls.OfType(Of DataGridView)().Single()
                Assert.Equal("5", grid.Rows(0).Cells(1).Value)
                grid.CurrentCell = grid.Rows(0).Cells(1)
                ' BeginEdit, writing the editing control's text, then EndEdit commits "9" into the
                ' cell the way typing would.
                grid.BeginEdit(True)
                grid.EditingControl.Text = "9"
                grid.EndEdit()
                ' The first button of the form's single panel is clicked. The test expects it to
                ' act as OK: the value 9 is kept and setupExitMode becomes 1.
                form.Controls.OfType(Of Panel)().Single().Controls.OfType(Of Button)().First().PerformClick()
            End Using
            ProcItemForm.Initialize.EndSetupUnit()
        Finally
            For Each name As String In files
                IO.File.Delete(IO.Path.Combine(xmlDir, name))
            Next
        End Try
        Assert.Equal("9", HostData.Value("scenes/0/unit4.txt", "d:threshold"))
        Assert.Equal("1", HostData.Value("state.txt", "setupExitMode"))
    End Sub
End Class
