' Stand-in for the controller SDK's control library (FZ_CustomControl): the message box's shared call with an icon (106, 098).
Partial Public Class MessageDialog
    ''' <summary>Shows the message with its buttons over owner and returns the button chosen; the icon is not drawn here.</summary>
    Public Shared Function ShowMessageDialog(ByVal owner As IWin32Window, ByVal message As String, ByVal title As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Using dlg As New MessageDialog(message, title, buttons, False)
            Return dlg.ShowDialog(owner)
        End Using
    End Function
End Class
