Public Class Security
    ''' <summary>
    ''' A system data value as a number; a value that can't be read or parsed returns def.
    ''' </summary>
    Public Shared Function GetSystemDataInt(ByVal section As String, ByVal dataIdent As String, ByVal def As Integer) As Integer
        Dim value As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData(section, dataIdent, value)
        Dim val As Integer
        Try
            val = Integer.Parse(value)
        Catch ex As Exception
            Return def
        End Try

        Return val
    End Function
End Class
