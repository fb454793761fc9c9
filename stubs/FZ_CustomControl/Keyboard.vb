' Stand-in for the controller SDK's control library (FZ_CustomControl): the keyboard dialog in which a string is typed (the on-screen keys are the device's; here it is a text box).
Partial Public Class Keyboard
    Inherits Form

    Private ReadOnly txtString As New TextBox()

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(400, 80)
        txtString.SetBounds(10, 10, 380, 22)
        Dim ok As New Button() With {.Text = "OK", .DialogResult = DialogResult.OK}
        Dim cancel As New Button() With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        ok.SetBounds(230, 45, 75, 26)
        cancel.SetBounds(315, 45, 75, 26)
        Me.Controls.AddRange(New Control() {txtString, ok, cancel})
        Me.AcceptButton = ok
        Me.CancelButton = cancel
    End Sub

    Public Property TextString As String
        Get
            Return txtString.Text
        End Get
        Set(ByVal value As String)
            txtString.Text = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return txtString.MaxLength
        End Get
        Set(ByVal value As Integer)
            txtString.MaxLength = value
        End Set
    End Property

    Public Property MultiLine As Boolean
        Get
            Return txtString.Multiline
        End Get
        Set(ByVal value As Boolean)
            txtString.Multiline = value
        End Set
    End Property
End Class
