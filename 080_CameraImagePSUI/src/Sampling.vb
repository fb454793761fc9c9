' Dialog for editing an X/Y position through the psReal control. The caller sets positionX and
' positionY before showing it, and the Load handler copies them into the control. OK copies the
' control's values back into the fields and returns DialogResult.OK. Cancel returns Cancel and
' leaves the fields holding the caller's original values.
Imports FZ_CustomControl

Public Class Sampling
    Public positionX As Double = 0
    Public positionY As Double = 0

    Private Sub btnOK_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The values are copied back only on OK, so the caller should read the fields only after
        ' an OK result.
        positionX = psReal.PositionX
        positionY = psReal.PositionY
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Sampling_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
        'フォームのボーダースタイルの設定 
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

            ' The Owner must be a ProcItemForm, because its GetText supplies every caption on the
            ' form.
            Dim procForm As ProcItemForm.ProcItemForm = Me.Owner

            Me.Text = procForm.GetText("SamplingForm")

            pnlReal.TitleText = procForm.GetText("Actual")
            btnOK.Text = procForm.GetText("OK")
            btnCancel.Text = procForm.GetText("Cancel")

            psReal.PositionX = positionX
            psReal.PositionY = positionY

        Catch Exp As OutOfMemoryException
            ' Only an out-of-memory failure is handled here, by reporting it and closing the
            ' dialog.
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(Exp, True)
                Me.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub psReal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles psReal.Click

    End Sub
End Class
