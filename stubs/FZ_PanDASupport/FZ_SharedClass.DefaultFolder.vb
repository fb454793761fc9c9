' Stand-in for the controller SDK's FZ_PanDASupport.FZ_SharedClass: the default folder of the file tools (071), as 035's copy of this class finds it.
Partial Public Class FZ_SharedClass

    ''' <summary>The folder files are saved to by default: the USB memory's if there, else drive E:\, else the RAM disk's.</summary>
    Public Shared Function GetDefaultPath() As String
        Dim path As String = GetFzPath(FzPathKind.FzRoot) & "USBDisk\"
        If IsExistDirectory(path) Then Return path
        path = "E:\"
        If IsExistDirectory(path) Then Return path
        Return GetFzPath(FzPathKind.FzRoot) & "RAMDisk\"
    End Function

End Class
