' Stand-in for the controller SDK's control library (FZ_CustomControl): the small confirmation dialog (023): a message with the buttons of a BUTTON_TYPE.
Partial Public Class SubConfirmForm
    Inherits Form

    Public Enum BUTTON_TYPE
        OK
        OK_CANCEL
    End Enum

    Private ReadOnly lblMessage As New Label()

    Public Sub New(ByVal title As String, ByVal type As BUTTON_TYPE)
        Me.Text = title
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.ClientSize = New Size(360, 130)
        lblMessage.SetBounds(12, 12, 336, 70)
        Dim ok As New Button() With {.Text = "OK", .DialogResult = DialogResult.OK}
        ok.SetBounds(273, 92, 75, 28)
        Me.Controls.AddRange(New Control() {lblMessage, ok})
        Me.AcceptButton = ok
        Me.CancelButton = ok
        If type = BUTTON_TYPE.OK_CANCEL Then
            Dim cancel As New Button() With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
            cancel.SetBounds(273, 92, 75, 28)
            ok.Left = 190
            Me.Controls.Add(cancel)
            Me.CancelButton = cancel
        End If
    End Sub

    Public Property Message() As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal value As String)
            lblMessage.Text = value
        End Set
    End Property
End Class
