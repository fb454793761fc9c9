Imports System.IO
Imports Xunit

Public Class T072_ScrollCalculationMultiUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub APointIsAddedToTheListAndItsExpressionsEdited()
        HostData.Fresh()
        ' With measureType=1 the form fills the lstPositionM list, while the next test, with
        ' measureType=0, uses lstPosition.
        HostData.Unit(0, "StageData", "Stage")
        HostData.Unit(1, "ScrollCalculationMulti", "Multi", "sceneNo=-1", "unitNo=0", "machineType=0", "measureType=1",
                      "pointNumSide=2", "pointNumMulti=2", "expStdX0=10", "expMeasX0=U0.X")
        ProcItemForm.Initialize.unitNo = 1
        Using f As New ScrollCalculationMulti_UI.NormalForm()
            f.Show()
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Dim points As ListView = Find(Of ListView)(f, "lstPositionM")
            Assert.Equal(2, points.Items.Count)
            ' Each row holds the point's index and its expressions, with empty columns where no
            ' expression is stored; point 1 has none, so only point 0 shows values.
            Assert.Equal({"0", "10", "", "U0.X", ""}, points.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())

            ' The user steps the point count up.
            Find(Of FZ_CustomControl.ValueSetControl)(f, "valPointNumM").Controls.OfType(Of Button)().Last().PerformClick()
            Assert.Equal("3", HostData.Value("scenes/0/unit1.txt", "d:pointNumMulti"))
            Assert.Equal(3, points.Items.Count)

            ' Focusing and selecting row 1 makes the calculation box edit point 1. The new
            ' expression is stored under the key with suffix 1 and copied into that row's column
            ' 1.
            points.Items(1).Focused = True
            points.Items(1).Selected = True
            Find(Of FZ_CustomControl.CalculationBox)(f, "calcStandXM").CalculateStr = "U0.X+5"
            Assert.Equal("U0.X+5", HostData.Value("scenes/0/unit1.txt", "d:expStdX1"))
            Assert.Equal("U0.X+5", points.Items(1).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAPointShowsItsExpressionsAndLeavesThePointBeforeAsItWas()
        HostData.Fresh()
        HostData.Unit(0, "StageData", "Stage")
        HostData.Unit(1, "ScrollCalculationMulti", "Multi", "sceneNo=-1", "unitNo=0", "machineType=0", "measureType=0",
                      "pointNumSide=2", "pointNumMulti=2", "expStdX0=10", "expMeasX0=U0.X", "expStdX1=20", "expMeasX1=U1.X")
        ProcItemForm.Initialize.unitNo = 1
        Using f As New ScrollCalculationMulti_UI.NormalForm()
            f.Show()
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Dim points As ListView = Find(Of ListView)(f, "lstPosition")
            ' Choosing point 1 loads its expressions, 20 and U1.X, into the boxes; the check below
            ' shows that point 0's stored expressions were not written over.
            points.Items(1).Focused = True
            points.Items(1).Selected = True
            Assert.Equal({"20", "U1.X"}, {Find(Of FZ_CustomControl.CalculationBox)(f, "calcStandX").CalculateStr, Find(Of FZ_CustomControl.CalculationBox)(f, "calcMeasX").CalculateStr})
            Assert.Equal({"10", "U0.X"}, {HostData.Value("scenes/0/unit1.txt", "d:expStdX0"), HostData.Value("scenes/0/unit1.txt", "d:expMeasX0")})
        End Using
    End Sub
End Class
