Imports System.IO
Imports Xunit

''' <summary>
''' Tests CircularScanEdgePosition_UI's normal and nonstop forms against unit 1's file; the
''' area-list tests depend on the Areas entries and on whether editableData=allEditable is added to
''' them.
''' </summary>
Public Class T002_CircularScanEdgePositionUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Unit 1 with a registered region figure on a colour camera; the form of the given type shown.</summary>
    Private Shared Function Open(Of F As {Form, New})(ByVal ParamArray data() As String) As F
        Dim dir As String = HostData.Fresh()
        ' Format 2 in system.txt gives the colour camera that the summary names.
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"ImageInfo/format=2"})
        HostData.Unit(1, "CircularScanEdgePosition", "Circle", data)
        ' The f0 line is the registered region figure, appended to the file that Unit has just
        ' written.
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit1.txt"), "f0=0,65540,512,320,240,100" & vbLf)
        ProcItemForm.Initialize.unitNo = 1
        ' Reset to 0 so that a later exitMode of 1 can only come from this form's OK.
        ProcItemForm.Initialize.exitMode = 0
        ' The New constraint lets one helper build either NormalForm or NonstopForm.
        Dim form As New F()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Four areas starting at 300 degrees, 90 apart; these entries alone leave the rows not
    ''' editable, as AnAreaThatIsNotEditableKeepsItsState shows.
    ''' </summary>
    Private Shared ReadOnly Areas() As String = {"scan_num=4", "notch_angle=90", "start_angle=300", "GetAreaEnabled=1", "GetInnerRadius=50"}

    <Fact>
    Public Sub TheAreaListShowsEachScanAreaAndSwitchesItOffOnOK()
        Using f As CircularScanEdgePosition_UI.NormalForm = Open(Of CircularScanEdgePosition_UI.NormalForm)(Areas.Concat({"editableData=allEditable"}).ToArray())
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 3
            Dim list As ListView = Find(Of ListView)(f, "listIndex")
            ' One row per area, from scan_num=4.
            Assert.Equal(4, list.Items.Count)
            ' Start angles run on from 300 by 90 and wrap at 360.
            Assert.Equal({"300.000", "30.000", "120.000", "210.000"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text).ToArray())
            Assert.Equal("ON", list.Items(1).SubItems(1).Text)

            list.Items(1).Checked = False
            Assert.Equal("OFF", list.Items(1).SubItems(1).Text)
            ' Unchecking row 1 writes the area number times 65536 plus 0 in the lower half:
            ' 1*65536+0 = 65536.
            Assert.Equal(CStr(1 * 65536 + 0), HostData.Value("scenes/0/unit1.txt", "d:SetAreaEnabled"))

            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub ReverseAfterSortingSwitchesTheAreaShownInTheRow()
        Using f As CircularScanEdgePosition_UI.NormalForm = Open(Of CircularScanEdgePosition_UI.NormalForm)(Areas.Concat({"editableData=allEditable"}).ToArray())
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 3
            Dim list As ListView = Find(Of ListView)(f, "listIndex")
            ' Sorting by start angle puts area 1 (30 degrees) in the first row.
            GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {New ColumnClickEventArgs(2)})
            Assert.Equal("1", list.Items(0).Text)
            ' 0 names the first row, which after the sort shows area 1, so the value written below
            ' must carry area 1 rather than area 0.
            Find(Of FZ_CustomControl.LimitBox)(f, "limReverse").UppValue = 0
            ' btnReverse is looked up as a plain Control, which has no PerformClick, so its
            ' protected OnClick is invoked instead.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of Control)(f, "btnReverse"), {EventArgs.Empty})
            ' The area number is the upper half of the value written.
            Assert.Equal(1, CInt(HostData.Value("scenes/0/unit1.txt", "d:SetAreaEnabled")) \ 65536)
        End Using
    End Sub

    <Fact>
    Public Sub AnAreaThatIsNotEditableKeepsItsState()
        Using f As CircularScanEdgePosition_UI.NormalForm = Open(Of CircularScanEdgePosition_UI.NormalForm)(Areas)
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 3
            Dim list As ListView = Find(Of ListView)(f, "listIndex")
            ' Without allEditable the uncheck is undone: the row stays ON and SetAreaEnabled is
            ' never written, so Value returns Nothing.
            list.Items(1).Checked = False
            Assert.Equal("ON", list.Items(1).SubItems(1).Text)
            Assert.Null(HostData.Value("scenes/0/unit1.txt", "d:SetAreaEnabled"))
        End Using
    End Sub

    <Fact>
    Public Sub TheNonstopFormShowsTheResultsAndWritesTheLimitsOnOKOnly()
        Using f As CircularScanEdgePosition_UI.NonstopForm = Open(Of CircularScanEdgePosition_UI.NonstopForm)("R=100.125", "LOST=2", "lowerRadius=90", "upperRadius=110")
            ' Results are shown with four decimals, so 100.125 becomes "100.1250".
            Assert.Equal("100.1250", Find(Of Label)(f, "lblMeasRadius").Text)
            Assert.Equal("2", Find(Of Label)(f, "lblMeasLostPoint").Text)
            Dim radius As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "limRadius")
            Assert.Equal({90.0, 110.0}, {radius.LowValue, radius.UppValue})
            radius.UppValue = 120
            ' Cancel drops the change to 120, so upperRadius keeps 110.
            Find(Of Button)(f, "btnCancel").PerformClick()
            Assert.Equal("110", HostData.Value("scenes/0/unit1.txt", "d:upperRadius"))
        End Using
        Using f As CircularScanEdgePosition_UI.NonstopForm = Open(Of CircularScanEdgePosition_UI.NonstopForm)("lowerRadius=90", "upperRadius=110")
            Find(Of FZ_CustomControl.LimitBox)(f, "limRadius").UppValue = 120
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
        ' Checked after the form is disposed: the 120 written on OK stays in the file.
        Assert.Equal("120", HostData.Value("scenes/0/unit1.txt", "d:upperRadius"))
    End Sub

    ''' <summary>ProcItem_UI's Nonstop start: no setup copy of the unit, the unit's NonstopForm made by ProcItem_UI's CreateNonstopForm.</summary>
    Private Shared Function OpenNonstop() As Form
        ' CreateNonstopForm is private and static in ProcItem_UI.Program, so the assembly is
        ' loaded by name and the method found with the NonPublic and Static flags.
        Dim program As Type = Reflection.Assembly.Load("ProcItem_UI").GetType("ProcItem_UI.Program")
        Dim create As Reflection.MethodInfo = program.GetMethod("CreateNonstopForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        ProcItemForm.Initialize.unitNo = 1
        ' Set before the call so that the form is created in nonstop mode.
        ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNonstop
        Dim form As Form = CType(create.Invoke(Nothing, New Object() {1, "CircularScanEdgePosition"}), Form)
        form.Show()
        Return form
    End Function

    ''' <summary>The user types a number into the lower box of a limit pair and presses Enter.</summary>
    Private Shared Sub TypeLow(ByVal limit As Control, ByVal text As String)
        ' The last TextBox in the limit box's Controls is taken as the lower box, so this depends
        ' on the order in which the limit box adds them.
        Dim box As TextBox = limit.Controls.OfType(Of TextBox)().Last()
        box.Text = text
        ' Enter is sent through the protected OnKeyDown so the limit box handles the text as typed
        ' input and LowValue takes 95.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    <Fact>
    Public Sub InNonstopModeATypedLimitReachesTheUnitOnlyThroughOK()
        ' No Open here: no system.txt or figure, only the two radius entries.
        HostData.Fresh()
        HostData.Unit(1, "CircularScanEdgePosition", "Circle", "lowerRadius=10", "upperRadius=200")
        Using f As Form = OpenNonstop()
            Dim radius As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "limRadius")
            TypeLow(radius, "95")
            Assert.Equal(95.0, radius.LowValue)
            ' The typed 95 shows in the box, but the file still holds 10 while the form is open.
            Assert.Equal("10", HostData.Value("scenes/0/unit1.txt", "d:lowerRadius"))
            Find(Of Button)(f, "btnCancel").PerformClick()
        End Using
        ' EndSetupUnit ends the setup after Cancel, and lowerRadius is still 10 afterwards.
        ProcItemForm.Initialize.EndSetupUnit()
        Assert.Equal("10", HostData.Value("scenes/0/unit1.txt", "d:lowerRadius"))
        Using f As Form = OpenNonstop()
            TypeLow(Find(Of FZ_CustomControl.LimitBox)(f, "limRadius"), "95")
            Find(Of Button)(f, "btnOK").PerformClick()
        End Using
        ProcItemForm.Initialize.EndSetupUnit()
        ' After OK and EndSetupUnit only the typed lower limit has changed; the upper one keeps
        ' 200.
        Assert.Equal("95", HostData.Value("scenes/0/unit1.txt", "d:lowerRadius"))
        Assert.Equal("200", HostData.Value("scenes/0/unit1.txt", "d:upperRadius"))
    End Sub
End Class
