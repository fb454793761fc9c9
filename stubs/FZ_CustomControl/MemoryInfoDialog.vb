' Stand-in for the controller SDK's control library (FZ_CustomControl): the memory information window (023): the memory left of each FZ_FormBase.MemoryInfoKind, read again every second, and a Close button.
Partial Public Class MemoryInfoDialog
    Inherits Form

    Private ReadOnly lblInfo As New Label()
    Private WithEvents tmrUpdate As New Timer() With {.Interval = 1000}
    Private WithEvents btnClose As New Button() With {.Text = "Close"}

    Public Sub New()
        Me.Text = "Memory"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.Manual
        Me.ClientSize = New Size(260, 130)
        lblInfo.SetBounds(12, 12, 236, 72)
        btnClose.SetBounds(173, 92, 75, 28)
        Me.Controls.AddRange(New Control() {lblInfo, btnClose})
        UpdateInfo()
    End Sub

    Private Sub UpdateInfo()
        Dim text As New System.Text.StringBuilder()
        For Each kind As FZ_FormBase.FZ_FormBase.MemoryInfoKind In [Enum].GetValues(GetType(FZ_FormBase.FZ_FormBase.MemoryInfoKind))
            text.AppendLine(String.Format("{0}: {1} KB", kind, FZ_FormBase.FZ_FormBase.GetMemoryInfo(kind)))
        Next
        lblInfo.Text = text.ToString()
    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        MyBase.OnShown(e)
        tmrUpdate.Start()
    End Sub

    Private Sub tmrUpdate_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrUpdate.Tick
        UpdateInfo()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        tmrUpdate.Stop()
        Me.Close()
    End Sub
End Class
