''' <summary>
''' Virtual list view that survives a paint while VirtualListSize and the image list change: the
''' failed paint is dropped and the list is drawn again on the next one.
''' </summary>
Public Class SafeListView
    Inherits ListView

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Try
            MyBase.OnPaint(e)
        Catch ex As InvalidOperationException
            Invalidate()
        Catch ex As ArgumentOutOfRangeException
            Invalidate()
        End Try
    End Sub

End Class
