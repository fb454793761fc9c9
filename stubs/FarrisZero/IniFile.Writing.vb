' Part of the stand-in for the outside library FarrisZero: writing an INI file (064 edits its template file), and the encoding a file is read in.
Partial Public Class IniFile

    Private m_path As String
    Private m_encoding As System.Text.Encoding
    Private m_isRemote As Boolean

    ''' <summary>The encoding asked for where the file starts with its byte order mark, else UTF-8: the controller's profile calls (stubs/host) write UTF-8 without one.</summary>
    Private Shared Function FileEncoding(ByVal path As String, ByVal encoding As System.Text.Encoding) As System.Text.Encoding
        Dim preamble() As Byte = encoding.GetPreamble()
        If preamble.Length = 0 Then Return encoding
        Dim head(preamble.Length - 1) As Byte
        Using stream As IO.FileStream = IO.File.OpenRead(path)
            If stream.Read(head, 0, head.Length) = head.Length AndAlso BitConverter.ToString(head) = BitConverter.ToString(preamble) Then Return encoding
        End Using
        Return System.Text.Encoding.UTF8
    End Function

    ''' <summary>The file as the controller's file system finds it, which ignores the case of the file name.</summary>
    Private Shared Function ExistingPath(ByVal path As String) As String
        Dim folder As String = IO.Path.GetDirectoryName(path)
        If IO.File.Exists(path) OrElse Not IO.Directory.Exists(folder) Then Return path
        For Each file As String In IO.Directory.GetFiles(folder)
            If String.Equals(IO.Path.GetFileName(file), IO.Path.GetFileName(path), StringComparison.OrdinalIgnoreCase) Then Return file
        Next
        Return path
    End Function

    ''' <summary>Sets the key of the section (adding either where missing); Flush writes the file.</summary>
    Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim entries As List(Of KeyValuePair(Of String, String)) = Nothing
        If Not m_entries.TryGetValue(section, entries) Then
            entries = New List(Of KeyValuePair(Of String, String))
            m_entries.Add(section, entries)
            m_sections.Add(section)
        End If
        Dim entry As New KeyValuePair(Of String, String)(key, If(value, ""))
        For i As Integer = 0 To entries.Count - 1
            If String.Compare(entries(i).Key, key, True) = 0 Then
                entries(i) = entry
                Return
            End If
        Next
        entries.Add(entry)
    End Sub

    ''' <summary>Writes every section and key to the file in the encoding it was opened with; a remote file goes back through the controller.</summary>
    Public Sub Flush()
        Dim lines As New List(Of String)
        For Each section As String In m_sections
            lines.Add("[" & section & "]")
            For Each entry As KeyValuePair(Of String, String) In m_entries(section)
                lines.Add(entry.Key & "=" & entry.Value)
            Next
        Next
        Dim localPath As String = If(m_isRemote, IO.Path.GetTempFileName(), m_path)
        IO.File.WriteAllLines(localPath, lines, m_encoding)
        If m_isRemote Then
            FZ_FormBase.FZ_FormBase.PutFile(localPath, m_path)
            IO.File.Delete(localPath)
        End If
    End Sub

End Class
