Imports System.IO
Imports Xunit

Public Class T030_ParallelIoCheck
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Port(ByVal no As Integer) As String
        ' Ports are kept in state.txt as "port:ParallelIo/<number>" keys that hold "0" or "1".
        Return HostData.Value("state.txt", "port:ParallelIo/" & no)
    End Function

    <Fact>
    Public Sub OutputsAreSwitchedByTheirButtonsAndAllOffWithBusyOnAtOpenAndClose()
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"ParallelIo/doMask=5"})
        ' Busy port 104 and output port 2 start on, so the asserts below show what opening and
        ' closing change.
        File.WriteAllLines(Path.Combine(dir, "state.txt"), {"port:ParallelIo/104=1", "port:ParallelIo/2=1"})
        Using f As New ParallelIoCheck.ParallelIo()
            f.Show()
            ' Opening leaves port 104 off and port 101 on.
            Assert.Equal("0", Port(104))
            Assert.Equal("1", Port(101))
            ' doMask 5 (bits 0 and 2): the second output button drives port 2, the third is locked.
            Assert.False(Find(Of Button)(f, "btnDo2").Enabled)
            ' btnDo1 is the second output button, and its click leaves port 2 on.
            Find(Of Button)(f, "btnDo1").PerformClick()
            Assert.Equal("1", Port(2))
            ' btnRun turns port 104 back on.
            Find(Of Button)(f, "btnRun").PerformClick()
            Assert.Equal("1", Port(104))
            Find(Of Button)(f, "btnClose").PerformClick()
        End Using
        ' After closing, output port 2 and port 104 are both off.
        Assert.Equal("0", Port(2))
        Assert.Equal("0", Port(104))
    End Sub

    <Fact>
    Public Sub InputsThatAreOnTurnTheirLampRed()
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "state.txt"), {"port:ParallelIo/101=1", "port:ParallelIo/108=1", "port:ParallelIo/201=1", "port:ParallelIo/5=1"})
        Using f As New ParallelIoCheck.ParallelIo()
            f.Show()
            ' Lamps change only while messages are pumped. The loop therefore runs DoEvents for up
            ' to 5 seconds until ipnlDILine1 turns red, and the other lamps are read only after
            ' that.
            Dim until As Date = Date.Now.AddSeconds(5)
            Do While Find(Of Control)(f, "ipnlDILine1").BackColor <> Color.Red AndAlso Date.Now < until
                Application.DoEvents()
            Loop
            Assert.Equal(Color.Red, Find(Of Control)(f, "ipnlStep").BackColor)
            Assert.Equal(Color.Red, Find(Of Control)(f, "ipnlDsa1").BackColor)
            Assert.Equal(Color.Red, Find(Of Control)(f, "ipnlDI5").BackColor)
            ' Four ports were set on and four of the checked lamps are red, while ipnlDI4 and
            ' ipnlDILine0 stay white.
            Assert.Equal(Color.White, Find(Of Control)(f, "ipnlDI4").BackColor)
            Assert.Equal(Color.Red, Find(Of Control)(f, "ipnlDILine1").BackColor)
            Assert.Equal(Color.White, Find(Of Control)(f, "ipnlDILine0").BackColor)
        End Using
    End Sub
End Class
