' Shows a companion form over the area above its own position at y 728. A click on this form sets
' the LCD backlight to 1 and closes both forms.
Imports FZ_PanDAForm.FZ_PanDAForm

Public Class BackLightForm
    Dim frm As New BackLightSubForm

    Private Sub BackLightForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Location = New Point(0, 728)
            frm.Show()
        Catch ex As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex1 As Exception

            End Try
        End Try
    End Sub

    Private Sub BackLightForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' The companion form has no click handler, so only a click on this strip ends the pair.
        frm.Close()
        FZ_PanDAForm.FZ_PanDAForm.SetLcdBacklight(1)
        Me.Close()
        frm.Dispose()
    End Sub

End Class
