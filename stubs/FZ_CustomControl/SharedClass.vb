' Stand-in for the controller SDK's control library (FZ_CustomControl): shared helpers: profile (INI) files, the out-of-memory and screen-open messages.
Partial Public Class SharedClass

    ''' <summary>Tells the user that memory ran out; with exitApplication the program then ends.</summary>
    Public Shared Sub ExceptionOutOfMemory(ByVal ex As Exception, Optional ByVal exitApplication As Boolean = False)
        MessageDialog.Show(ex.Message, "Out of memory", MessageBoxButtons.OK)
        If exitApplication Then Application.Exit()
    End Sub

    ''' <summary>Tells the user that the screen could not be opened.</summary>
    Public Shared Sub ShowMsgScreenOpenErr()
        MessageDialog.Show("The screen could not be opened.", "Error", MessageBoxButtons.OK)
    End Sub

    ''' <summary>Reads every key and value of a section of a profile (INI) file into the lists; 0 on success, -1 where the file or section is missing.</summary>
    Public Shared Function GetProfileData(ByVal fileName As String, ByVal section As String, ByVal keyList As ArrayList, ByVal valueList As ArrayList, ByRef count As Integer) As Integer
        count = 0
        If Not IO.File.Exists(fileName) Then Return -1
        Dim inSection As Boolean = False
        Dim found As Boolean = False
        For Each raw As String In IO.File.ReadAllLines(fileName)
            Dim line As String = raw.Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                found = found OrElse inSection
            ElseIf inSection AndAlso line.Contains("=") AndAlso Not line.StartsWith(";") Then
                Dim p As Integer = line.IndexOf("="c)
                keyList.Add(line.Substring(0, p).Trim())
                valueList.Add(line.Substring(p + 1).Trim())
                count += 1
            End If
        Next
        Return If(found, 0, -1)
    End Function

    ''' <summary>Writes one key of a section of a profile (INI) file, adding the file, section or key where missing; 0 on success.</summary>
    Public Shared Function SetProfileData(ByVal fileName As String, ByVal section As String, ByVal key As String, ByVal value As String) As Integer
        Try
            Dim lines As New List(Of String)
            If IO.File.Exists(fileName) Then lines.AddRange(IO.File.ReadAllLines(fileName))
            Dim sectionAt As Integer = -1
            Dim endAt As Integer = lines.Count
            For i As Integer = 0 To lines.Count - 1
                Dim line As String = lines(i).Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    If sectionAt >= 0 Then
                        endAt = i
                        Exit For
                    End If
                    If String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase) Then sectionAt = i
                ElseIf sectionAt >= 0 AndAlso line.Contains("=") AndAlso String.Equals(line.Substring(0, line.IndexOf("="c)).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    lines(i) = key & "=" & value
                    IO.File.WriteAllLines(fileName, lines.ToArray())
                    Return 0
                End If
            Next
            If sectionAt < 0 Then
                lines.Add("[" & section & "]")
                endAt = lines.Count
            End If
            lines.Insert(endAt, key & "=" & value)
            IO.File.WriteAllLines(fileName, lines.ToArray())
            Return 0
        Catch ex As IO.IOException
            Return -1
        Catch ex As UnauthorizedAccessException
            Return -1
        End Try
    End Function
End Class
