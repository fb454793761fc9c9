Imports System.IO
Imports Xunit

Public Class T037_WaitUI
    ''' <summary>
    ''' Searches the form's whole control tree by name and casts the first match to T. It throws if
    ''' no control has that name or if the match is of another type.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user types into the box and presses Enter.</summary>
    Private Shared Sub Type(ByVal box As Control, ByVal text As String)
        Dim txt As TextBox = box.Controls.OfType(Of TextBox)().First()
        txt.Text = text
        ' OnKeyDown is protected, so reflection invokes it on the inner TextBox to act as an Enter
        ' press. That press is what makes the numeric box take the typed text.
        GetType(TextBox).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(txt, {New KeyEventArgs(Keys.Enter)})
    End Sub

    <Fact>
    Public Sub TheWaitTimeIsShownKeptWithinZeroTo9999MsAndOKEndsTheSetup()
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "Wait", "Wait", "waitingTime=250")
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "Wait.txt"), {"SetTime=Wait time :", "SetTimeUnit=ms"})
        ' The form reads its unit number from this shared state. exitMode is reset here so that
        ' the 1 checked after OK can only come from that click.
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.exitMode = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("Wait", 0)
        Using f As New Wait_UI.NormalForm()
            f.Show()
            Assert.Equal("Wait time :", Find(Of Label)(f, "lblWaitTime").Text)
            Dim num As FZ_CustomControl.NumericBox = Find(Of FZ_CustomControl.NumericBox)(f, "numWaitTime")
            Assert.Equal(250.0, num.Value)
            ' 12345.6 is above the 9999 ms limit, so the stored wait time is held at 9999.
            Type(num, "12345.6")
            Assert.Equal("9999", HostData.Value("scenes/0/unit0.txt", "d:waitingTime"))
            ' 1500.4 lies within range and is stored as the whole number 1500.
            Type(num, "1500.4")
            Assert.Equal("1500", HostData.Value("scenes/0/unit0.txt", "d:waitingTime"))
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
            Assert.False(f.Visible)
        End Using
    End Sub
End Class
