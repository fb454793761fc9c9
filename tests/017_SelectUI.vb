Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class T017_SelectUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user types into the box and leaves it.</summary>
    Private Shared Sub Edit(ByVal box As FZ_CustomControl.CalculationBox, ByVal text As String)
        ' OnLeave is protected, so it is invoked by reflection on the first inner TextBox. It
        ' raises Leave as if focus had moved away.
        Dim txt As TextBox = box.Controls.OfType(Of TextBox)().First()
        txt.Text = text
        GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(txt, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheCaseExpressionIsShownAndTheEditedOneIsKeptOnOK()
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "Select", "Select", "expression=U1.measurement/2")
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' The text file gives the caption for lblExpression. It is opened into textHandle before
        ' the form is built, so the box shows "Expression :".
        File.WriteAllLines(Path.Combine(dir, "text", "Select.txt"), {"lblExpression=Expression :"})
        ProcItemForm.Initialize.unitNo = 0
        ' exitMode is reset to 0, so the later assertion of 1 shows that OK set it.
        ProcItemForm.Initialize.exitMode = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("Select", 0)
        Using f As New Select_UI.NormalForm()
            f.Show()
            Dim box As FZ_CustomControl.CalculationBox = Find(Of FZ_CustomControl.CalculationBox)(f, "CalcBox")
            Assert.Equal("Expression :", box.Caption)
            Assert.Equal("U1.measurement/2", box.CalculateStr)
            Edit(box, "U1.measurement*3")
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(DialogResult.OK, CType(f, Form).DialogResult)
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
        ' Checked after the form is disposed: the edited expression is expected in unit 0's data.
        Assert.Equal("U1.measurement*3", HostData.Value("scenes/0/unit0.txt", "d:expression"))
    End Sub
End Class
