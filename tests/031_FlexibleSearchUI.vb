Imports System.IO
Imports Xunit

Public Class T031_FlexibleSearchUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' Control.OnClick is protected, so it is called through reflection. Invoke dispatches to
        ' the control's own override, so a CheckBox toggles just as it would under a real click.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Unit 1 holds a flexible search with figures for models 0 and 1 (model 0 registered); its NormalForm shown.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As FlexibleSearch_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        ' The caller's entries come before the default figure list and rotation. The figure list
        ' splits on ":" into five slots, and the last three are empty.
        HostData.Unit(1, "FlexibleSearch", "Flexible", data.Concat({"FigPosList=(320,240):(100,80):::", "rotation=1"}).ToArray())
        ' These raw lines are appended to the unit file after HostData.Unit has written it. f1 is
        ' the entry the delete test later sees cut down to "1,0".
        File.AppendAllLines(Path.Combine(dir, "scenes", "0", "unit1.txt"), {"n:11000=1", "f1=1,65540,512,100,80,20"})
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "FlexibleSearch.txt"), {"Message3=Complete", "Message5=Model missing"})
        ProcItemForm.Initialize.unitNo = 1
        ' exitMode starts at 0 so that the OK test can see it become 1.
        ProcItemForm.Initialize.exitMode = 0
        ' The text handle is opened only after text/FlexibleSearch.txt exists, so it can supply
        ' the "Complete" and "Model missing" messages.
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("FlexibleSearch", 0)
        Dim f As New FlexibleSearch_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheModelsAreListedAndAPickedModelIsDeleted()
        Using f As FlexibleSearch_UI.NormalForm = Open()
            Dim models As ListView = Find(Of ListView)(f, "lstModeList")
            ' The third slot of the figure list is empty, so its row shows an empty position.
            Assert.Equal({"(320,240)", "(100,80)", ""}, {0, 1, 2}.Select(Function(i) models.Items(i).SubItems(1).Text).ToArray())
            Assert.Equal("Model missing", Find(Of Label)(f, "lblMessage").Text)

            ' The thumbnail of model 1 (slots 120 pixels apart from x 18, at y 190).
            Dim thumbs As Control = Find(Of Control)(f, "imgModel")
            ' Slot 0 spans x 18 to 138 and slot 1 spans 138 to 258, so a click at x 150, y 200
            ' falls in slot 1.
            GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(thumbs, {New MouseEventArgs(MouseButtons.Left, 1, 150, 200, 0)})
            Assert.True(models.Items(1).Selected)
            Assert.True(Find(Of Control)(f, "btnDelete").Enabled)

            Find(Of Button)(f, "btnDelete").PerformClick()
            ' Deleting model 1 cuts its figure entry down to "1,0".
            Assert.Equal("1,0", HostData.Value("scenes/0/unit1.txt", "f1"))
            Assert.True(Find(Of Control)(f, "btnEntry").Enabled)
            ' After the delete, btnEntry is on again and btnDelete is off.
            Assert.False(Find(Of Control)(f, "btnDelete").Enabled)
            ' Model 1's figure gone, every figure left has its model.
            Assert.Equal("Complete", Find(Of Label)(f, "lblMessage").Text)

            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub ChangingTheRotationAfterARegistrationAsksForTheModelsAgain()
        Using f As FlexibleSearch_UI.NormalForm = Open("FigPosList=(320,240)::::")
            ' With only model 0's figure in the list, every figure has its model.
            Assert.Equal("Complete", Find(Of Label)(f, "lblMessage").Text)
            Click(Find(Of CheckBox)(f, "chkTurn1"))
            ' The click changes rotation from 1 to 0 in the unit data, and the rotation group is
            ' locked.
            Assert.Equal("0", HostData.Value("scenes/0/unit1.txt", "d:rotation"))
            Assert.False(Find(Of Control)(f, "grpTurn1").Enabled)
            Assert.Equal("Model missing", Find(Of Label)(f, "lblMessage").Text)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutAColourVGACameraOnlyTheCRSearchIsOffered()
        Using f As FlexibleSearch_UI.NormalForm = Open("searchMode=1")
            ' searchMode 1 was asked for, but the form stores 0 and disables the other search
            ' choice.
            Assert.Equal("0", HostData.Value("scenes/0/unit1.txt", "d:searchMode"))
            Assert.False(Find(Of Control)(f, "rdoKei1").Enabled)
        End Using
    End Sub
End Class
