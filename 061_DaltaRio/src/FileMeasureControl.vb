''' <summary>
''' Lists the image files of a folder as ImageFile entries.
''' </summary>
Public Class FileMeasureControl

    Private Sub New()
    End Sub

    Public Shared Function CreateFileMeasureList(ByVal folder As String) As List(Of ImageFile)
        Dim result As New List(Of ImageFile)
        If Not System.IO.Directory.Exists(folder) Then Return result
        For Each path As String In System.IO.Directory.GetFiles(folder)
            If ImageFile.IsImageFile(path) Then result.Add(New ImageFile(path))
        Next
        Return result
    End Function

End Class
