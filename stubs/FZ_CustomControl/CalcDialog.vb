' Stand-in for the controller SDK's control library (FZ_CustomControl): a dialog in which an expression is typed.
Partial Public Class CalcDialog
    Inherits Form

    Private ReadOnly txtCalc As New TextBox()

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(400, 80)
        txtCalc.SetBounds(10, 10, 380, 22)
        Dim ok As New Button() With {.Text = "OK", .DialogResult = DialogResult.OK}
        Dim cancel As New Button() With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        ok.SetBounds(230, 45, 75, 26)
        cancel.SetBounds(315, 45, 75, 26)
        Me.Controls.AddRange(New Control() {txtCalc, ok, cancel})
        Me.AcceptButton = ok
        Me.CancelButton = cancel
    End Sub

    Public Property CalculateStr As String
        Get
            Return txtCalc.Text
        End Get
        Set(ByVal value As String)
            txtCalc.Text = value
        End Set
    End Property
End Class
