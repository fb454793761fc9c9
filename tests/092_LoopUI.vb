Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class T092_LoopUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user types into the box and leaves it.</summary>
    Private Shared Sub Edit(ByVal box As FZ_CustomControl.CalculationBox, ByVal text As String)
        ' The first TextBox inside the CalculationBox is taken as its edit field. OnLeave is
        ' protected, so reflection raises it as leaving the field would.
        Dim txt As TextBox = box.Controls.OfType(Of TextBox)().First()
        txt.Text = text
        GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(txt, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheLoopCountExpressionIsShownAndEditedAndCancelEndsWithExitModeZero()
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "Loop", "Loop", "expression_loopCount=5")
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "Loop.txt"), {"lblLoopCount=Loop count :", "Cancel=Back"})
        ProcItemForm.Initialize.unitNo = 0
        ' exitMode starts at 1, so reading 0 after Cancel shows the click wrote it.
        ProcItemForm.Initialize.exitMode = 1
        ' Opened after Loop.txt is written, so the label and the Cancel button take their captions
        ' from it, Cancel reading Back.
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("Loop", 0)
        Using f As New Loop_UI.NormalForm()
            f.Show()
            Assert.Equal("Loop count :", Find(Of Label)(f, "lblLoopCount").Text)
            Assert.Equal("Back", Find(Of Button)(f, "btnCancel").Text)
            Dim box As FZ_CustomControl.CalculationBox = Find(Of FZ_CustomControl.CalculationBox)(f, "CalcBoxA0")
            Assert.Equal("5", box.CalculateStr)
            ' Leaving the box commits the expression to the unit file at once, before OK or Cancel
            ' is pressed.
            Edit(box, "U1.count+1")
            Assert.Equal("U1.count+1", HostData.Value("scenes/0/unit0.txt", "d:expression_loopCount"))
            Find(Of Button)(f, "btnCancel").PerformClick()
            ' Cancel sets DialogResult to Cancel and hides the form.
            Assert.Equal(DialogResult.Cancel, CType(f, Form).DialogResult)
            Assert.Equal(0, ProcItemForm.Initialize.exitMode)
            Assert.False(f.Visible)
        End Using
    End Sub
End Class
