''' <summary>
''' CSV text (RFC 4180: comma-separated, fields in double quotes may hold commas, line breaks and doubled quotes).
''' </summary>
Public Class Csv

    Private Sub New()
    End Sub

    ''' <summary>The records of the text, each an array of its fields. A line break at the end adds no record.</summary>
    Public Shared Function CsvToArray(ByVal csv As String) As String()()
        Dim records As New List(Of String())
        Dim fields As New List(Of String)
        Dim field As New System.Text.StringBuilder
        Dim quoted As Boolean = False
        Dim i As Integer = 0
        While i < csv.Length
            Dim c As Char = csv(i)
            If quoted Then
                If c = """"c AndAlso i + 1 < csv.Length AndAlso csv(i + 1) = """"c Then
                    field.Append(c)
                    i += 1
                ElseIf c = """"c Then
                    quoted = False
                Else
                    field.Append(c)
                End If
            ElseIf c = """"c Then
                quoted = True
            ElseIf c = ","c Then
                fields.Add(field.ToString())
                field.Length = 0
            ElseIf c = vbCr OrElse c = vbLf Then
                If c = vbCr AndAlso i + 1 < csv.Length AndAlso csv(i + 1) = vbLf Then i += 1
                fields.Add(field.ToString())
                field.Length = 0
                records.Add(fields.ToArray())
                fields.Clear()
            Else
                field.Append(c)
            End If
            i += 1
        End While
        If field.Length > 0 OrElse fields.Count > 0 Then
            fields.Add(field.ToString())
            records.Add(fields.ToArray())
        End If
        Return records.ToArray()
    End Function

End Class
