' Stand-in for the layout host's FZ_PanDA.MainWindow: the operation screen's window, over which tiles and tools open their dialogs.
Partial Public Class MainWindow

    ''' <summary>Shows dialog modally (over its Owner when set) and returns its result.</summary>
    Public Shared Function FJ_ShowDialog(ByVal dialog As Form) As DialogResult
        Return dialog.ShowDialog()
    End Function
End Class
