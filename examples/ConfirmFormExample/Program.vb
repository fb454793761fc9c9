Imports System.Windows.Forms

' Shows the Retry/Skip/Stop dialog ("NoRetry" as argument: the Skip/Stop one) and prints the button pressed.
Module Program
    Sub Main(ByVal args() As String)
        Dim dialog As Form
        If args.Length > 0 AndAlso args(0) = "NoRetry" Then
            dialog = New CentralizedManager.ConfirmForm_NoRetry()
        Else
            dialog = New CentralizedManager.ConfirmForm()
        End If
        Select Case dialog.ShowDialog()
            Case DialogResult.Retry
                Console.WriteLine("Retry")
            Case DialogResult.Cancel
                Console.WriteLine("Skip")
            Case DialogResult.OK
                Console.WriteLine("Stop")
        End Select
    End Sub
End Module
