' Stand-in for the controller SDK's control library (FZ_CustomControl): the message box over its owner with a caption and buttons (043's delete confirmation).
Partial Public Class MessageDialog
    ''' <summary>Shows the message with the caption and buttons over its owner; isError only marks the look of the message.</summary>
    Public Overloads Shared Function Show(ByVal owner As IWin32Window, ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal isError As Boolean) As DialogResult
        Using dlg As New MessageDialog(text, caption, buttons, False)
            Return dlg.ShowDialog(owner)
        End Using
    End Function
End Class
