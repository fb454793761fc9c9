''' <summary>
''' Fills the 1024 by 728 area from the top-left corner, directly above BackLightForm's strip. An
''' out-of-memory error during load is reported and closes the form.
''' </summary>
Public Class BackLightSubForm
    Private Sub BackLightSubForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Location = New Point(0, 0)
            Me.Size = New Size(1024, 728)
        Catch ex As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex1 As Exception

            End Try
        End Try
    End Sub
End Class
