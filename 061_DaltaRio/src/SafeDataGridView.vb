''' <summary>
''' Variable grid that survives a paint while its bound list is being replaced: the failed paint
''' is dropped and the grid is drawn again on the next one.
''' </summary>
Public Class SafeDataGridView
    Inherits DataGridView

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Try
            MyBase.OnPaint(e)
        Catch ex As InvalidOperationException
            Invalidate()
        Catch ex As IndexOutOfRangeException
            Invalidate()
        End Try
    End Sub

End Class
