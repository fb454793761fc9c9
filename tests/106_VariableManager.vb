Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports VariableManager

Public Class T106_VariableManager

    Private Shared Function HostScene(ByVal ident As String) As String
        Dim value As String = ""
        ' GetSceneData fills value by reference with what the host keeps under ident in the
        ' current scene.
        FZ_FormBase.FZ_FormBase.GetSceneData(ident, value)
        Return value
    End Function

    <Fact>
    Public Sub SceneAndSystemVariablesAreKeptInTheHostData()
        HostData.Fresh()
        Dim scene As VariableManager.VariableManager = VariableManager.VariableManager.GetSceneVariableManager()
        ' Names are stored upper-cased with a type suffix: Integer gives "&" (COUNT&) and
        ' DoubleArray gives "#()" (BUF#()).
        Assert.True(scene.AddNewVariable("count", VariableType.Integer))
        Assert.True(scene.AddNewVariable("buf", VariableType.DoubleArray))
        Assert.True(scene.SetVarValue("COUNT&", "5"))
        Assert.True(scene.SetVarComment("COUNT&", "pieces"))
        ' After the rename the variable is found only as TOTAL&, and its value 5 goes with it; the
        ' empty index reads a scalar.
        Assert.True(scene.SetVariableSymbol("COUNT&", "total"))
        Assert.Equal("5", scene.GetVariable("TOTAL&").Value(""))
        ' One dimension of 3 elements gives indices 0 to 2, so "2" is the last element.
        Assert.True(scene.SetVariableArrayElements("BUF#()", New Integer() {3}))
        scene.GetVariable("BUF#()").Value("2") = "2.5"
        ' Entries are joined by ";" as name:RW:comment:initial. An array is listed by its highest
        ' element, with one initial value per element ("0,0,0"), and each element is stored under
        ' its own ident.
        Assert.Equal("TOTAL&:RW:pieces:0;BUF#(2):RW::0,0,0", HostScene("variableListEx"))
        Assert.Equal("2.5", HostScene("BUF#(2)"))
        Assert.True(scene.SetVariableType("TOTAL&", VariableType.String))
        scene.SortByNameAscend()
        Assert.Equal(New String() {"BUF#()", "TOTAL$"}, scene.Variables.Select(Function(v) v.Name).ToArray())
        Assert.True(scene.RemoveVariable("BUF#()"))
        Assert.Equal("TOTAL$:RW:pieces:", HostScene("variableListEx"))

        ' System variables go to system.txt under the "Macro_SY/" prefix. The scene count of 1 at
        ' the end shows they do not enter the scene list.
        Dim system As VariableManager.VariableManager = VariableManager.VariableManager.GetSystemVariableManager()
        Assert.True(system.AddNewVariable("rate", VariableType.DoubleSave))
        Assert.True(system.SetVarValue("RATE##", "0.5"))
        Assert.Equal("RATE##:RW::0", HostData.Value("system.txt", "Macro_SY/variableListEx"))
        Assert.Equal("0.5", HostData.Value("system.txt", "Macro_SY/RATE##"))
        Assert.Equal(1, VariableManager.VariableManager.GetSceneVariableManager().Count)
    End Sub

    <Fact>
    Public Sub NamesStayUniqueIgnoringCaseAndElementTextIsCalculated()
        HostData.Fresh()
        Dim scene As VariableManager.VariableManager = VariableManager.VariableManager.GetSceneVariableManager()
        Assert.True(scene.AddNewVariable("a", VariableType.IntegerArray))
        Assert.True(scene.AddNewVariable("b", VariableType.Integer))
        Assert.True(scene.AddNewVariable("c", VariableType.Integer))
        ' "B" clashes with the existing B& because name checks ignore case. The next line fails
        ' because C& already exists.
        Assert.False(scene.AddNewVariable("B", VariableType.Integer))
        Assert.False(scene.SetVariableSymbol("B&", "c"))
        Assert.True(scene.SetVariableArrayElements("A&()", New Integer() {2, 3}))
        ' The index text is evaluated (1+1 gives 2) and spaces are dropped, so the element is
        ' stored as A&(1,2). A result of 0 means success.
        Assert.Equal(0, Variable.SetValue("SC.A&(1, 1+1)", "7"))
        Assert.Equal("7", HostScene("A&(1,2)"))
        Dim value As String = ""
        ' The "sc." prefix matches in any case, and an element never written reads "0".
        Assert.Equal(0, Variable.GetValue("sc.a&(0,2)", value))
        Assert.Equal("0", value)
        ' Index 2 lies outside the first dimension of size 2, and "XX." is no known prefix, so
        ' both calls give a nonzero result.
        Assert.NotEqual(0, Variable.GetValue("SC.A&(2,0)", value))
        Assert.NotEqual(0, Variable.GetValue("XX.A&(0,0)", value))
    End Sub

    <Fact>
    Public Sub VariablesAreExportedToCsvAndImportedBack()
        HostData.Fresh()
        Dim scene As VariableManager.VariableManager = VariableManager.VariableManager.GetSceneVariableManager()
        scene.AddNewVariable("n", VariableType.Integer)
        scene.SetVarComment("N&", "note")
        scene.SetVarValue("N&", "3")
        scene.AddNewVariable("s", VariableType.StringArray)
        scene.SetVariableArrayElements("S$()", New Integer() {2})
        ' The value holds a comma, so the CSV round trip must keep it as one field.
        scene.GetVariable("S$()").Value("1") = "x,y"
        Dim file As String = Path.GetTempFileName()
        Assert.True(scene.ExportToCsv(file))
        scene.SetVarValue("N&", "9")
        scene.RemoveVariable("S$()")

        ' Importing brings back the exported value 3 over the later 9, and restores the removed
        ' array with its "x,y" element.
        Assert.True(scene.ImportFromCsv(file))
        Assert.Equal("N&:RW:note:0;S$(1):RW::", HostScene("variableListEx"))
        Assert.Equal("3", HostScene("N&"))
        Assert.Equal("x,y", HostScene("S$(1)"))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ABadCsvRowStopsTheImportAfterTheRowsBeforeIt()
        HostData.Fresh()
        Dim scene As VariableManager.VariableManager = VariableManager.VariableManager.GetSceneVariableManager()
        scene.AddNewVariable("old", VariableType.Integer)
        Dim file As String = Path.GetTempFileName()
        ' The row 9X& has a name that starts with a digit, which is rejected.
        IO.File.WriteAllText(file, "name,element,comment,initial,value" & vbCrLf & "B&,,,0,1" & vbCrLf & "9X&,,,0,2" & vbCrLf & "C&,,,0,3" & vbCrLf)
        Assert.False(scene.ImportFromCsv(file))
        ' The import drops the earlier variable "old", keeps only B& from the row before the bad
        ' one, and never reaches C&.
        Assert.Equal(New String() {"B&"}, scene.Variables.Select(Function(v) v.Name).ToArray())
        Assert.Equal("1", HostScene("B&"))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub UnitInfoReadsItsUnitDataFileWithTheAssignedVariables()
        HostData.Fresh()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        ' The base directory is walked up, parent by parent, until a folder holding tests/data is
        ' found.
        While Not Directory.Exists(Path.Combine(root, "tests", "data"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim unitDataFile As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "Sample_UnitData.xml"
        ' The sample file is copied beside the core path as Sample_UnitData.xml, matching the item
        ' ident "Sample". Overwrite lets reruns replace it.
        IO.File.Copy(Path.Combine(root, "tests", "data", "106_VariableManager", "Sample_UnitData.xml"), unitDataFile, True)
        HostData.Unit(0, "Other", "Other")
        ' An assignment is written as param:variable, and editableData lists idents separated by
        ' ";".
        HostData.Unit(1, "Sample", "Sample unit", "inputAssignment=threshold:SC.LIMIT&", "outputAssignment=count:SY.TOTAL&", "editableData=inputAssignment;threshold")
        ' Clearing the item cache makes GetUnitInfo read the XML again rather than what an earlier
        ' test cached.
        VariableManager.Unit.ClearItemDictonary()
        Dim info As VariableManager.Unit = VariableManager.Unit.GetUnitInfo(1)
        Assert.Equal(New String() {"measure", "threshold"}, info.InputParams.Select(Function(p) p.Ident).ToArray())
        Assert.Equal(UnitParam.ParamType.Group, info.InputParams(0).Type)
        Assert.Equal("SC.LIMIT&", info.InputParams(1).AssignedVariable)
        Assert.Equal("SY.TOTAL&", info.OutputParams(0).AssignedVariable)
        Assert.Equal(New String() {"measure", "threshold"}, info.EditableList.Select(Function(p) p.Ident).ToArray())

        ' "THRESHOLD" matches the param "threshold", so the ident lookup ignores case. The flushed
        ' text ends with ";".
        info.SetInputAssignVariable("THRESHOLD", "SC.MAX&")
        Assert.True(info.FlushAssignInfo())
        Assert.Equal("threshold:SC.MAX&;", HostData.Value("scenes/0/unit1.txt", "d:inputAssignment"))
        ' The lower-case name still removes SC.MAX&. The output assignment is rewritten with the
        ' param upper-cased and no trailing ";".
        VariableManager.Unit.RemoveVariableAssign(1, New String() {"sc.max&"})
        Assert.Equal("", HostData.Value("scenes/0/unit1.txt", "d:inputAssignment"))
        Assert.Equal("COUNT:SY.TOTAL&", HostData.Value("scenes/0/unit1.txt", "d:outputAssignment"))
        IO.File.Delete(unitDataFile)
    End Sub

    <Fact>
    Public Sub VariableSetAssignsTheVariablePickedInItsDialog()
        HostData.Fresh()
        VariableManager.VariableManager.GetSceneVariableManager().AddNewVariable("limit", VariableType.Integer)
        VariableManager.VariableManager.GetSystemVariableManager().AddNewVariable("total", VariableType.Double)
        Using owner As New Form(), varSet As New VariableManager.Control.VariableSet()
            owner.Controls.Add(varSet)
            owner.Show()
            Dim changed As Integer = 0
            AddHandler varSet.ValueChanged, Sub(s, e) changed += 1
            Dim timer As New Timer With {.Interval = 100}
            ' The handler waits until the assignment dialog is visible, then picks grid row 2 and
            ' presses OK. The test expects that row to be SY.TOTAL#, the Double system variable
            ' added above.
            AddHandler timer.Tick, Sub(s, e)
                                       Dim dialog As Form = Application.OpenForms.OfType(Of VariableManager.Control.VariableAssignForm)().FirstOrDefault()
                                       If dialog Is Nothing OrElse Not dialog.Visible Then Return
                                       timer.Stop()
                                       Dim grid As DataGridView = CType(dialog.Controls.Find("dgvVariableList", True)(0), DataGridView)
                                       grid.CurrentCell = grid.Rows(2).Cells(0)
                                       CType(dialog.Controls.Find("btnOk", True)(0), Button).PerformClick()
                                   End Sub
            timer.Start()
            CType(varSet.Controls.Find("btnVariableSet", True)(0), Button).PerformClick()
            timer.Dispose()
            Assert.Equal("SY.TOTAL#", varSet.Variable)
            ' One pick raises ValueChanged exactly once.
            Assert.Equal(1, changed)
        End Using
    End Sub

    <Fact>
    Public Sub AParamWithoutSettingDialogHasNoneInTheCachedUnitToo()
        HostData.Fresh()
        Dim unitDataFile As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "NoDialog_UnitData.xml"
        ' The minimal XML gives one param with no setting dialog.
        IO.File.WriteAllText(unitDataFile, "<Reference><UNITDATA><mode EditableList=""1"" /></UNITDATA></Reference>")
        HostData.Unit(0, "NoDialog", "No dialog")
        VariableManager.Unit.ClearItemDictonary()
        Assert.False(VariableManager.Unit.GetUnitInfo(0).InputParams(0).HasSettingDialog)
        ' The second call reads the cached unit, which must keep the same answer.
        Assert.False(VariableManager.Unit.GetUnitInfo(0).InputParams(0).HasSettingDialog)
        IO.File.Delete(unitDataFile)
    End Sub

    <Fact>
    Public Sub RenamesAndNewInitialValuesKeepTheFreeSpace()
        HostData.Fresh()
        Dim scene As VariableManager.VariableManager = VariableManager.VariableManager.GetSceneVariableManager()
        Assert.True(scene.AddNewVariable("a", VariableType.Integer))
        Dim free As Integer = scene.Available
        Assert.True(scene.SetVariableSymbol("A&", "b"))
        Assert.True(scene.SetVarInitialValue("B&", "7"))
        ' Neither the rename nor the new initial value changes Available.
        Assert.Equal(free, scene.Available)
        Assert.Equal("B&:RW::7", HostScene("variableListEx"))
    End Sub

    <Fact>
    Public Sub ACopyOrRenameTakesAFreeNameOfItsType()
        HostData.Fresh()
        Dim scene As VariableManager.VariableManager = VariableManager.VariableManager.GetSceneVariableManager()
        Assert.True(scene.AddNewVariable("a", VariableType.Integer))
        ' The same name is allowed with another type because the suffix differs: A& and A#.
        Assert.True(scene.AddNewVariable("a", VariableType.Double))
        ' Making A& a Double named a fails because A# already exists.
        Assert.False(scene.SetVariableSymbolType("A&", "a", VariableType.Double))
        Assert.True(scene.AddCopyVariable("A&"))
        ' The copy of A& takes the free name A_0&, keeping its type suffix.
        Assert.Equal("A&:RW::0;A#:RW::0;A_0&:RW::0", HostScene("variableListEx"))
    End Sub
End Class
