Imports Xunit

Public Class T088_ResultDisplayUI
    ''' <summary>
    ''' Searches the whole control tree of f, nested children included, and casts the first control
    ''' with that name. A name that matches nothing throws on the (0) index rather than returning
    ''' Nothing.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub TheScreenOpensOnTheUnitDataAndClosesWithOKOrCancel()
        ' The same scenario runs once per button. exitMode is preset to the opposite of the
        ' expected value (0 before OK, 1 before Cancel), so the last assertion passes only if the
        ' click itself wrote it.
        For Each ok As Boolean In {True, False}
            HostData.Fresh()
            HostData.Unit(0, "ResultDisplay", "Result", "setString_00=Hello")
            ProcItemForm.Initialize.unitNo = 0
            ProcItemForm.Initialize.exitMode = If(ok, 0, 1)
            Using f As New ResultDisplay_UI.NormalForm()
                f.Show()
                Assert.Equal("Hello", Find(Of FZ_CustomControl.SoftKeyboard)(f, "skString").TextString)
                Find(Of Button)(f, If(ok, "btnOK", "btnCancel")).PerformClick()
                Assert.False(f.Visible)
                Assert.Equal(If(ok, 1, 0), ProcItemForm.Initialize.exitMode)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub TheThirdExpressionBoxShowsItsUnitData()
        HostData.Fresh()
        HostData.Unit(0, "ResultDisplay", "Result", "calcstr2Box_00=1+2")
        ProcItemForm.Initialize.unitNo = 0
        Using f As New ResultDisplay_UI.NormalForm()
            f.Show()
            ' The unit item calcstr2Box_00 is expected in the control named clbF3.
            Assert.Equal("1+2", Find(Of FZ_CustomControl.CalculationBox)(f, "clbF3").CalculateStr)
        End Using
    End Sub
End Class
