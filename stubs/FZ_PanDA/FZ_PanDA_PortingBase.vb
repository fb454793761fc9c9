' Stand-in for the layout host's FZ_PanDA.FZ_PanDA_PortingBase: the settings string of a tile as JSON.
Imports System.IO
Imports System.Runtime.Serialization.Json
Imports System.Text

Partial Public Class FZ_PanDA_PortingBase

    Public Shared Function ObjToString(ByVal obj As Object) As String
        Using ms As New MemoryStream()
            Dim serializer As New DataContractJsonSerializer(obj.GetType())
            serializer.WriteObject(ms, obj)
            Return Encoding.UTF8.GetString(ms.ToArray())
        End Using
    End Function

    ''' <summary>The object of type that data holds; defaultValue when data is empty or not of that type.</summary>
    Public Shared Function StringToObj(ByVal data As String, ByVal type As Type, ByVal defaultValue As Object) As Object
        If String.IsNullOrEmpty(data) Then Return defaultValue
        Try
            Using ms As New MemoryStream(Encoding.UTF8.GetBytes(data))
                Return New DataContractJsonSerializer(type).ReadObject(ms)
            End Using
        Catch ex As Runtime.Serialization.SerializationException
            Return defaultValue
        End Try
    End Function
End Class
