Namespace My

    ' The start: the VB application framework runs the parallel I/O check screen.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ParallelIoCheck.ParallelIo
        End Sub
    End Class
End Namespace
