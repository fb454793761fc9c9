' Error prompt without a retry choice: Load sets the skip and stop captions from MessageManager
' keys, and each button sets DialogResult to close the modal form.
Imports FZ_CustomControl

Public Class ConfirmForm_NoRetry

    Private Sub ConfirmForm_NoRetry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SkipBtn.Text = MessageManager.GetText("ErrSkip")
            StopBtn.Text = MessageManager.GetText("ErrEnd")
        Catch er As OutOfMemoryException
            Try
                ' Out-of-memory handling matches ConfirmForm: report, close, ignore any further
                ' failure.
                SharedClass.ExceptionOutOfMemory(er, True)
                Me.Close()
            Catch ex As Exception

            End Try
        End Try
    End Sub

    Private Sub SkipBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkipBtn.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub StopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopBtn.Click
        ' OK means stop and Cancel means skip, as in ConfirmForm.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
