' Stand-in for the outside library FarrisZero: an INI file read in a given encoding: its sections, their keys and values.
Public Class IniFile

    Private ReadOnly m_sections As New List(Of String)
    Private ReadOnly m_entries As New Dictionary(Of String, List(Of KeyValuePair(Of String, String)))(StringComparer.OrdinalIgnoreCase)

    ''' <summary>Reads the file; a remote file (isRemote) is first copied here through the controller. A missing file throws.</summary>
    Public Sub New(ByVal path As String, ByVal encoding As System.Text.Encoding, ByVal isRemote As Boolean)
        If Not isRemote Then path = ExistingPath(path)
        m_path = path : m_encoding = encoding : m_isRemote = isRemote
        Dim localPath As String = path
        If isRemote Then
            localPath = IO.Path.GetTempFileName()
            FZ_FormBase.FZ_FormBase.GetFile(path, localPath)
        End If
        Dim entries As List(Of KeyValuePair(Of String, String)) = Nothing
        For Each rawLine As String In IO.File.ReadAllLines(localPath, FileEncoding(localPath, encoding))
            Dim line As String = rawLine.Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                Dim section As String = line.Substring(1, line.Length - 2)
                If Not m_entries.TryGetValue(section, entries) Then
                    entries = New List(Of KeyValuePair(Of String, String))
                    m_entries.Add(section, entries)
                    m_sections.Add(section)
                End If
            ElseIf entries IsNot Nothing AndAlso line.IndexOf("="c) > 0 AndAlso Not line.StartsWith(";") Then
                Dim at As Integer = line.IndexOf("="c)
                entries.Add(New KeyValuePair(Of String, String)(line.Substring(0, at).Trim(), line.Substring(at + 1).Trim()))
            End If
        Next
        If isRemote Then IO.File.Delete(localPath)
    End Sub

    Public Function GetSectionList() As String()
        Return m_sections.ToArray()
    End Function

    Public Function GetKeyList(ByVal section As String) As String()
        Dim keys As New List(Of String)
        If m_entries.ContainsKey(section) Then
            For Each entry As KeyValuePair(Of String, String) In m_entries(section)
                keys.Add(entry.Key)
            Next
        End If
        Return keys.ToArray()
    End Function

    ''' <summary>The value of the key in the section, or defaultValue.</summary>
    Public Function ReadString(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        If m_entries.ContainsKey(section) Then
            For Each entry As KeyValuePair(Of String, String) In m_entries(section)
                If String.Compare(entry.Key, key, True) = 0 Then Return entry.Value
            Next
        End If
        Return defaultValue
    End Function

End Class
