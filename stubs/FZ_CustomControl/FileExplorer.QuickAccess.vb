' Stand-in for the controller SDK's control library (FZ_CustomControl): the folder picked, as the quick access path names it (here the folder itself).
Partial Public Class FileExplorer
    Public ReadOnly Property SelectedFolderQuickAccess As String
        Get
            Return SelectedFolder
        End Get
    End Property
End Class
