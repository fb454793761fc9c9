Imports System.IO
Imports Xunit

Public Class T087_ClassificationUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Unit 1 holds a classification with regions in the given model slots (index * 5 + model) and registered models in the others given; its NormalForm shown.</summary>
    Private Shared Function Open(ByVal regions() As Integer, ByVal models() As Integer, ByVal ParamArray data() As String) As Classification_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        ' The detection position (100, 50) is what a registered model displays as "(100,50)".
        HostData.Unit(1, "Classification", "Classify", {"detectionPosX=100", "detectionPosY=50"}.Concat(data).ToArray())
        ' One flag per model slot, 1000 in all: 200 indexes of 5 models each. For example, slot 7
        ' is index 1, model 2.
        Dim flags(999) As Char
        For i As Integer = 0 To 999
            flags(i) = If(regions.Contains(i), "1"c, "0"c)
        Next
        ' The flag string goes under n:10001, and each registered model m adds n:(11000 + m)=1.
        File.AppendAllLines(Path.Combine(dir, "scenes", "0", "unit1.txt"), {"n:10001=" & New String(flags)}.Concat(models.Select(Function(m) "n:" & (11000 + m) & "=1")))
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' Message numbers 1, 3 and 5 supply the texts the status label is expected to show.
        File.WriteAllLines(Path.Combine(dir, "text", "Classification.txt"), {"Message1=None", "Message3=Complete", "Message5=Model missing"})
        ProcItemForm.Initialize.unitNo = 1
        ' exitMode is shared static state, so it is reset here to stop a previous test's OK from
        ' leaking in.
        ProcItemForm.Initialize.exitMode = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("Classification", 0)
        Dim f As New Classification_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub EachIndexListsItsModelsAndAPickedModelIsDeleted()
        Using f As Classification_UI.NormalForm = Open({0, 1, 7}, {0, 1, 7})
            Dim indexes As ListView = Find(Of ListView)(f, "listIndex")
            Dim models As ListView = Find(Of ListView)(f, "listModel")
            ' Model counts per index: index 0 has slots 0 and 1, so 2; index 1 has slot 7, so 1;
            ' index 2 has none, so 0.
            Assert.Equal({"2", "1", "0"}, {0, 1, 2}.Select(Function(i) indexes.Items(i).SubItems(1).Text).ToArray())
            Assert.Equal("(100,50)", models.Items(1).SubItems(1).Text)

            ' The thumbnail of index 1, model 2 (columns of 35 from x 30, rows of 38 from y 15).
            Dim thumbs As Control = Find(Of Control)(f, "imgModel")
            ' Worked hit test: x 110 gives (110 - 30) / 35 = 2.3, column 2; y 60 gives (60 - 15) /
            ' 38 ≈ 1.2, row 1. That is index 1, model 2, slot 7.
            GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(thumbs, {New MouseEventArgs(MouseButtons.Left, 1, 110, 60, 0)})
            ' The model list now shows index 1, where only model 2 is registered.
            Assert.Equal({"", "", "(100,50)"}, {0, 1, 2}.Select(Function(i) models.Items(i).SubItems(1).Text).ToArray())
            Assert.Equal("102", HostData.Value("scenes/0/unit1.txt", "d:indexNoInPage"))
            ' Entry is disabled because the picked model is already registered.
            Assert.False(Find(Of Control)(f, "btnEntry").Enabled)

            Find(Of Button)(f, "btnDelete").PerformClick()
            ' Deleting zeroes the tail of slot 7's stored f7 entry. It then enables Entry and
            ' disables Delete.
            Assert.EndsWith("0,0,0,0,0", HostData.Value("scenes/0/unit1.txt", "f7"))
            Assert.True(Find(Of Control)(f, "btnEntry").Enabled)
            Assert.False(Find(Of Control)(f, "btnDelete").Enabled)

            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub TheMessageTellsWhetherEveryRegionHasItsModel()
        Using f As Classification_UI.NormalForm = Open({0, 1}, {0})
            ' Regions 0 and 1 with only model 0 registered yield "Model missing". With models for
            ' both regions the label shows "Complete", and with no regions it shows "None".
            Assert.Equal("Model missing", Find(Of Label)(f, "lblMessage").Text)
        End Using
        Using f As Classification_UI.NormalForm = Open({0, 1}, {0, 1})
            Assert.Equal("Complete", Find(Of Label)(f, "lblMessage").Text)
        End Using
        Using f As Classification_UI.NormalForm = Open({}, {})
            Assert.Equal("None", Find(Of Label)(f, "lblMessage").Text)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutAColourVGACameraOnlyTheCRSearchIsOffered()
        Using f As Classification_UI.NormalForm = Open({}, {}, "searchMode=1")
            ' A stored searchMode of 1 is rewritten to 0 when the form opens, and that choice is
            ' disabled.
            Assert.Equal("0", HostData.Value("scenes/0/unit1.txt", "d:searchMode"))
            Assert.False(Find(Of Control)(f, "rdoKei1").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OKIsRefusedWhileTheMemoryCheckFails()
        ' With checkMemory=1, OK is expected to show a message dialog instead of closing the form.
        Using f As Classification_UI.NormalForm = Open({}, {}, "checkMemory=1")
            Dim shown As Boolean = False
            Dim closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        Dim dlg As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                        If dlg Is Nothing Then Return
                                        ' Stops before closing, so the dialog is closed once and
                                        ' shown is set once.
                                        closer.Stop()
                                        shown = True
                                        dlg.Close()
                                    End Sub
            closer.Start()
            Find(Of Button)(f, "btnOK").PerformClick()
            closer.Stop()
            Assert.True(shown)
            ' exitMode stays 0 and the form stays visible, showing that OK was refused.
            Assert.Equal(0, ProcItemForm.Initialize.exitMode)
            Assert.True(f.Visible)
        End Using
    End Sub
End Class
