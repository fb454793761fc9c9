Imports System.IO
Imports Xunit

Public Class T096_CircularScanEdgeWidthUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Unit 1 with a registered region figure on a colour camera; the form of the given type shown.</summary>
    Private Shared Function Open(Of F As {Form, New})(ByVal ParamArray data() As String) As F
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"ImageInfo/format=2"})
        HostData.Unit(1, "CircularScanEdgeWidth", "Width", data)
        ' The figure line is appended after HostData.Unit has written unit1.txt, so it follows the
        ' unit data already in that file.
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit1.txt"), "f0=0,65540,512,320,240,100" & vbLf)
        ProcItemForm.Initialize.unitNo = 1
        ' exitMode is reset to 0, so a 1 read after OK can only have been set by the form's OK
        ' handling.
        ProcItemForm.Initialize.exitMode = 0
        Dim form As New F()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub TheReverseButtonSwitchesTheAreasInItsRangeAndOKKeepsThem()
        ' With scan_num 6, notch_angle 60 and start_angle 0, row 1 shows an angle of 1 × 60 =
        ' 60.000. The inner radius 40.25 is shown with four decimals as 40.2500.
        Using f As CircularScanEdgeWidth_UI.NormalForm = Open(Of CircularScanEdgeWidth_UI.NormalForm)("scan_num=6", "notch_angle=60", "start_angle=0", "GetAreaEnabled=1", "GetInnerRadius=40.25", "editableData=allEditable")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            Dim list As ListView = Find(Of ListView)(f, "listIndex")
            Assert.Equal({"0", "1", "2", "3", "4", "5"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
            Assert.Equal("60.000", list.Items(1).SubItems(2).Text.Trim())
            Assert.Equal("40.2500", list.Items(1).SubItems(3).Text.Trim())

            Dim range As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "limReverse")
            range.UppValue = 2
            range.LowValue = 1
            Find(Of Button)(f, "btnReverse").PerformClick()
            ' Only the rows inside the range 1..2 switch to OFF. Rows 0 and 3, outside the range,
            ' stay ON.
            Assert.Equal({"ON", "OFF", "OFF", "ON"}, list.Items.Cast(Of ListViewItem).Take(4).Select(Function(i) i.SubItems(1).Text).ToArray())
            ' The expected value is the area number times 65536 plus 0. Here the area is 2, the
            ' upper end of the range, so the value is 131072.
            Assert.Equal(CStr(2 * 65536 + 0), HostData.Value("scenes/0/unit1.txt", "d:SetAreaEnabled"))

            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub AfterASortTheReverseButtonSwitchesTheAreaShownInTheRow()
        Using f As CircularScanEdgeWidth_UI.NormalForm = Open(Of CircularScanEdgeWidth_UI.NormalForm)("scan_num=6", "notch_angle=60", "start_angle=0", "GetAreaEnabled=1", "GetInnerRadius=40.25", "editableData=allEditable")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            Dim list As ListView = Find(Of ListView)(f, "listIndex")
            ' The user clicks the number column twice: the second click sorts it downwards.
            Dim header As Reflection.MethodInfo = GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            ' OnColumnClick is protected. Invoking it raises ColumnClick just as a header click
            ' would.
            header.Invoke(list, {New ColumnClickEventArgs(0)})
            header.Invoke(list, {New ColumnClickEventArgs(0)})
            Assert.Equal({"5", "4", "3", "2", "1", "0"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())

            Dim range As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "limReverse")
            range.UppValue = 1
            ' After the descending sort, rows 0 and 1 hold areas 5 and 4. The written value is
            ' therefore built from the area shown in the row, not from the row index: 4 × 65536 =
            ' 262144.
            range.LowValue = 0
            Find(Of Button)(f, "btnReverse").PerformClick()
            ' The second row is area 4.
            Assert.Equal(CStr(4 * 65536 + 0), HostData.Value("scenes/0/unit1.txt", "d:SetAreaEnabled"))
        End Using
    End Sub

    <Fact>
    Public Sub TheNonstopFormShowsTheWidthsAndWritesTheLimitsOnOK()
        ' The nonstop form goes through the same Open, so it gets the same system.txt and figure
        ' line. MAXW 12.75 is shown with four decimals.
        Using f As CircularScanEdgeWidth_UI.NonstopForm = Open(Of CircularScanEdgeWidth_UI.NonstopForm)("MAXW=12.75", "LOST=1", "lower_max_width=5", "upper_max_width=15")
            Assert.Equal("12.7500", Find(Of Label)(f, "lblMaxWidth").Text)
            Dim max As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "limMaxWidth")
            Assert.Equal({5.0, 15.0}, {max.LowValue, max.UppValue})
            max.UppValue = 14
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
        ' This is read after the Using block has disposed the form, so the 14 must already have
        ' been written when OK was pressed.
        Assert.Equal("14", HostData.Value("scenes/0/unit1.txt", "d:upper_max_width"))
    End Sub
End Class
