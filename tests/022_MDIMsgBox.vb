Imports Xunit

Public Class T022_MDIMsgBox

    <Fact>
    Public Sub ThePressedButtonIsWrittenToGlobalDataAndTheBoxCloses()
        HostData.Fresh()
        ' Fresh runs once, so each pass reads MsgBoxResult as overwritten by its own click.
        ' Button2 writes 1 and Button1 writes 0, so the two passes expect different values.
        For Each pressed As String In {"Button2", "Button1"}
            Using box As New MDI_MsgBox.MsgBox2Btn()
                box.Show()
                CType(box.Controls.Find(pressed, True)(0), Button).PerformClick()
                ' The click hides the box; Using then disposes it.
                Assert.False(box.Visible)
                Assert.Equal(If(pressed = "Button1", "0", "1"), HostData.Value("global.txt", "MsgBoxResult"))
            End Using
        Next
    End Sub
End Class
