''' <summary>
''' Shown after an unexpected error: the program ends, and the user is told that memory may have
''' run short and the settings should be checked.
''' </summary>
Public Class LowMemoryForm
    Inherits Form

    Public Sub New()
        Dim lblMessage As New Label
        Dim btnOk As New Button
        Me.Text = MessageMgr.GetText("MessageErrorTitle")
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(360, 120)
        lblMessage.SetBounds(12, 12, 336, 56)
        lblMessage.Text = MessageMgr.GetText("MessageErrorLowMemory")
        btnOk.SetBounds(260, 76, 88, 32)
        btnOk.Text = MessageMgr.GetText("MenuOK")
        btnOk.DialogResult = DialogResult.OK
        Me.Controls.AddRange(New Control() {lblMessage, btnOk})
        Me.AcceptButton = btnOk
    End Sub

End Class
