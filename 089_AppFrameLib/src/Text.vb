''' <summary>
''' Reading of text files whatever their encoding.
''' </summary>
Public Class Text

    Private Sub New()
    End Sub

    ''' <summary>
    ''' The text of a file: by its byte order mark (UTF-8, UTF-16, UTF-32); without one as UTF-8 when it is valid
    ''' UTF-8, else in the system's code page.
    ''' </summary>
    Public Shared Function ReadAllText(ByVal path As String) As String
        Dim bytes As Byte() = System.IO.File.ReadAllBytes(path)
        Using reader As New System.IO.StreamReader(New System.IO.MemoryStream(bytes), New System.Text.UTF8Encoding(False, True), True)
            Try
                Return reader.ReadToEnd()
            Catch ex As System.Text.DecoderFallbackException
            End Try
        End Using
        Return System.Text.Encoding.Default.GetString(bytes)
    End Function

End Class
