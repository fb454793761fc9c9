' Error-prompt dialog: Load sets the three button captions from MessageManager keys, and each
' button only sets DialogResult, which closes the modal form and returns the choice to the caller.
Imports FZ_CustomControl

Public Class ConfirmForm

    Private Sub ConfirmForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            RtryBtn.Text = MessageManager.GetText("ErrRetry")
            SkipBtn.Text = MessageManager.GetText("ErrSkip")
            StopBtn.Text = MessageManager.GetText("ErrEnd")
        Catch er As OutOfMemoryException
            ' Running out of memory while loading captions is reported through SharedClass and the
            ' form closes; any failure during that handling is ignored.
            Try
                SharedClass.ExceptionOutOfMemory(er, True)
                Me.Close()
            Catch ex As Exception

            End Try
        End Try
    End Sub

    Private Sub RtryBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RtryBtn.Click
        DialogResult = Windows.Forms.DialogResult.Retry
    End Sub

    Private Sub SkipBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkipBtn.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub StopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopBtn.Click
        ' Stop yields OK, so callers must read OK as stop and Cancel as skip.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
