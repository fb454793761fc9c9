Imports System.IO
Imports System.Reflection
Imports Xunit
Imports MDI_DataGrid

Public Class T027_MDIDataGrid

    ''' <summary>
    ''' Points every grid part at a named variable of unit 1 and sets both callbacks and control ID
    ''' 2. Only the macro kind changes between tests.
    ''' </summary>
    Private Shared Function Setting(ByVal macro As DataGrid.MacroType) As String
        Dim d As DataGrid.DataDef = DataGrid.StringToObj(DataGrid.DefaultSetting)
        d.Macro = macro : d.unitNo = "1" : d.rowCount = "ROWS&" : d.colCount = "COLS&" : d.cellData = "CELL$" : d.cellColor = "COLR$"
        d.cellEditEnable = "EDIT$" : d.cellJudgeMin = "MIN$" : d.cellJudgeMax = "MAX$" : d.selectedRow = "SELROW&" : d.selectedCol = "SELCOL&"
        d.cellSelectCallback = "*OnSelect" : d.cellEditCallback = "*OnEdit" : d.controlID = 2
        Return DataGrid.ObjToString(d)
    End Function

    Private Shared Function Grid(ByVal tile As DataGrid) As DataGridView
        Return CType(tile.Controls.Find("gridMain", True)(0), DataGridView)
    End Function

    ''' <summary>Raises a protected event of the grid, as a click or a committed edit does.</summary>
    Private Shared Sub Raise(ByVal grid As DataGridView, ByVal method As String, ByVal e As EventArgs)
        ' Calls the protected On* method by name, which raises the event that the grid's handlers
        ' listen to.
        grid.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {e})
    End Sub

    <Fact>
    Public Sub TheGridIsBuiltFromSceneVariablesWithColoursAndJudgedValues()
        HostData.Fresh()
        Directory.CreateDirectory(Path.Combine(HostData.Folder(), "scenes", "0"))
        ' The list declares the row and column counts and arrays of 3 elements. Each array element
        ' is one row, with cells separated by ";".
        File.WriteAllLines(Path.Combine(HostData.Folder(), "scenes", "0", "scene.txt"), {
            "variableListEx=ROWS&:RW::;COLS&:RW::;CELL$(3):RW::;COLR$(3):RW::;MIN$(3):RW::;MAX$(3):RW::",
            "ROWS&=2", "COLS&=3", "CELL$(0)=a;b;c", "CELL$(1)=1;20;3", "COLR$(0)=;;65280", "MIN$(1)=0;0;0", "MAX$(1)=10;10;10"})
        Using tile As New DataGrid()
            tile.SettingData = Setting(DataGrid.MacroType.SceneMacro)
            Dim g As DataGridView = Grid(tile)
            ' ROWS& 2 and COLS& 3 size the grid. Row 0 is "a;b;c", so column 1 holds "b", and row
            ' 1, column 2 holds "3".
            Assert.Equal(New Object() {2, 3, "b", "3"}, New Object() {g.RowCount, g.ColumnCount, g.Rows(0).Cells(1).Value, g.Rows(1).Cells(2).Value})
            ' The third entry of COLR$(0), 65280, gives row 0, column 2 a Lime back colour.
            Assert.Equal(Color.Lime.ToArgb(), g.Rows(0).Cells(2).Style.BackColor.ToArgb())
            ' Row 1 is judged against MIN$ 0 and MAX$ 10: 1 is inside and stays black, and 20 is
            ' outside and turns red.
            Assert.Equal(New Object() {Color.Black.ToArgb(), Color.Red.ToArgb()}, New Object() {g.Rows(1).Cells(0).Style.ForeColor.ToArgb(), g.Rows(1).Cells(1).Style.ForeColor.ToArgb()})
        End Using
    End Sub

    <Fact>
    Public Sub ACellClickWritesTheSelectionToTheUnitAndCallsTheSelectCallback()
        HostData.Fresh()
        HostData.Unit(0, "Camera", "Camera image")
        ' With MacroUnit the variables are unit data of unit 1, chosen by unitNo "1".
        HostData.Unit(1, "Calc", "Calc", "ROWS&=2", "COLS&=2", "CELL$(0)=a;b", "CELL$(1)=c;d")
        Using tile As New DataGrid()
            tile.SettingData = Setting(DataGrid.MacroType.MacroUnit)
            ' DataGridViewCellEventArgs takes the column first, so this is column 1 of row 0.
            Raise(Grid(tile), "OnCellClick", New DataGridViewCellEventArgs(1, 0))
        End Using
        ' The click writes SELCOL& 1 and SELROW& 0, and gosub gets the select callback label.
        Assert.Equal(New Object() {"1", "0", "*OnSelect"}, {HostData.Value("scenes/0/unit1.txt", "d:SELCOL&"), HostData.Value("scenes/0/unit1.txt", "d:SELROW&"), HostData.Value("scenes/0/unit1.txt", "d:gosub")})
    End Sub

    <Fact>
    Public Sub AnEditedCellIsWrittenBackWithItsRowAndCallsTheEditCallback()
        HostData.Fresh()
        ' With CommMacro the variables live in system.txt under Macro_IO/. EDIT$(1) marks both
        ' cells of row 1 editable.
        File.WriteAllLines(Path.Combine(HostData.Folder(), "system.txt"), {"Macro_IO/ROWS&=2", "Macro_IO/COLS&=2", "Macro_IO/CELL$(1)=c;d", "Macro_IO/EDIT$(1)=1;1"})
        Using tile As New DataGrid()
            tile.SettingData = Setting(DataGrid.MacroType.CommMacro)
            Dim g As DataGridView = Grid(tile)
            ' A value set without a parse is not written back: CELL$(1) still reads "c;d".
            g.Rows(1).Cells(0).Value = "x"
            Assert.Equal("c;d", HostData.Value("system.txt", "Macro_IO/CELL$(1)"))
            ' The parsing event args take the row first (row 1, column 0). After it, the next
            ' value change writes row 1 as "y;d;", with a trailing separator, and sets gosub to
            ' the edit callback.
            Raise(g, "OnCellParsing", New DataGridViewCellParsingEventArgs(1, 0, "y", GetType(String), g.DefaultCellStyle))
            g.Rows(1).Cells(0).Value = "y"
        End Using
        Assert.Equal(New Object() {"y;d;", "*OnEdit"}, {HostData.Value("system.txt", "Macro_IO/CELL$(1)"), HostData.Value("system.txt", "Macro_IO/gosub")})
    End Sub

    <Fact>
    Public Sub AnAddNewRowEventForItsControlIdAddsARowAndWritesTheRowCount()
        HostData.Fresh()
        HostData.Unit(0, "Camera", "Camera image")
        HostData.Unit(1, "Calc", "Calc", "ROWS&=1", "COLS&=2", "CELL$(1)=e;f")
        Using tile As New DataGrid()
            tile.SettingData = Setting(DataGrid.MacroType.MacroUnit)
            ' The event with 12003 leaves one row. The one with 12002 adds row 1, filled from
            ' CELL$(1) as "e;f", and writes ROWS& 2 into the unit.
            tile.OptionEventProc(224, 12003)
            Assert.Equal(1, Grid(tile).RowCount)
            tile.OptionEventProc(224, 12002)
            Assert.Equal(New Object() {2, "f"}, New Object() {Grid(tile).RowCount, Grid(tile).Rows(1).Cells(1).Value})
        End Using
        Assert.Equal("2", HostData.Value("scenes/0/unit1.txt", "d:ROWS&"))
    End Sub

    <Fact>
    Public Sub TheSettingDialogKeepsTheSettingsItLoadsAndStoresItsEdits()
        HostData.Fresh()
        Using dialog As New DataGrid_setting()
            dialog.SettingData = Setting(DataGrid.MacroType.SceneMacro)
            dialog.Show()
            ' Only the row-count variable is changed. After OK, the kind, the other variable
            ' names, the callbacks and control ID 2 are kept.
            CType(dialog.Controls.Find("skbRowCount", True)(0), FZ_CustomControl.SoftKeyboard).TextString = "LINES&"
            CType(dialog.Controls.Find("btnOK", True)(0), Button).PerformClick()
            Assert.Equal(DialogResult.OK, dialog.DialogResult)
            Dim d As DataGrid.DataDef = DataGrid.StringToObj(dialog.SettingData)
            Assert.Equal(New Object() {DataGrid.MacroType.SceneMacro, "LINES&", "CELL$", "*OnEdit", 2}, New Object() {d.Macro, d.rowCount, d.cellData, d.cellEditCallback, d.controlID})
        End Using
    End Sub
End Class
