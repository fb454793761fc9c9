Imports System.IO
Imports Xunit

Public Class T075_Classification3UI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Unit 1 holds a classification whose index 0 has models 0 and 1 registered; its NormalForm shown.</summary>
    Private Shared Function Open() As Classification3_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        HostData.Unit(1, "Classification3", "Classify", "IndexName000=Bolt", "ModelName000=M0")
        File.AppendAllLines(Path.Combine(dir, "scenes", "0", "unit1.txt"), {"n:10002=11" & New String("0"c, 998)}.Concat(Enumerable.Range(0, 200).Select(Function(i) "d:exeSearch" & i.ToString("000") & "=" & If(i = 0, "1", "0"))))
        ProcItemForm.Initialize.unitNo = 1
        ProcItemForm.Initialize.exitMode = 0
        Dim f As New Classification3_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheIndexListShowsTheUnitsModelsAndTheRegionTabEditsTheRegionFigure()
        Using f As Classification3_UI.NormalForm = Open()
            Dim indexes As ListView = Find(Of ListView)(f, "listIndex")
            Assert.Equal(200, indexes.Items.Count)
            Assert.Equal({"Bolt", "2"}, {indexes.Items(0).SubItems(1).Text, indexes.Items(0).SubItems(2).Text})
            Assert.True(indexes.Items(0).Checked)
            Assert.Equal("Bolt", Find(Of FZ_CustomControl.SoftKeyboard)(f, "skbIndex").TextString)

            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Dim figure As FZ_CustomControl.FigureSetControl = Find(Of FZ_CustomControl.FigureSetControl)(f, "figsetModel")
            Assert.Equal("areaFigure180", figure.DataIdent)
            Assert.Equal(180, figure.DataIdentNum_Figure)

            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of Button)(f, "btnOK"), {EventArgs.Empty})
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub
End Class
