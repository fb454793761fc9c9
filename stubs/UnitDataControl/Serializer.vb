' Stand-in for the SDK's UnitDataControl.Serializer: reads an XML definition file; an element path is its names below the root joined with ".".
Partial Public Class Serializer
    Private m_xml As New XmlDocument
    Private m_root As XmlElement = Nothing

    Public Sub New(ByVal fileName As String, ByVal root As String, Optional ByVal isRemote As Boolean = False)
        m_xml.XmlResolver = Nothing
        m_xml.Load(fileName)
        m_root = m_xml.Item(root)
    End Sub

    ''' <summary>The element at the path, or Nothing.</summary>
    Public Function GetElementByName(ByVal fullName As String) As XmlElement
        Dim elem As XmlElement = m_root
        For Each name As String In fullName.Split("."c)
            If elem Is Nothing Then Return Nothing
            elem = elem(name)
        Next
        Return elem
    End Function

    Public Function GetChildElements(ByVal fullName As String) As XmlElement()
        Dim result As New List(Of XmlElement)
        Dim elem As XmlElement = GetElementByName(fullName)
        If elem IsNot Nothing Then
            For Each node As XmlNode In elem.ChildNodes
                If TypeOf node Is XmlElement Then result.Add(DirectCast(node, XmlElement))
            Next
        End If
        Return result.ToArray()
    End Function

    ''' <summary>Reads attribute paramName of the element at the path as the given type; False when the element or attribute is missing.</summary>
    Public Function GetValue(ByVal element As String, ByVal paramName As String, ByVal type As Type, ByRef value As Object) As Boolean
        Dim elem As XmlElement = GetElementByName(element)
        If elem Is Nothing OrElse Not elem.HasAttribute(paramName) Then Return False
        value = Convert.ChangeType(elem.GetAttribute(paramName), type, Globalization.CultureInfo.InvariantCulture)
        Return True
    End Function
End Class
