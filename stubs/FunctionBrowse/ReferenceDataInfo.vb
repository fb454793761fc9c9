' Stand-in for the SDK's FunctionBrowse.ReferenceDataInfo: a system data section that a macro may reference, a child element of the
' given path in the system data reference file (attributes ident, description: text ident; children Item with ident, description).
Public Class ReferenceDataInfo
    Private ReadOnly m_elem As XmlElement
    Private ReadOnly m_items As New List(Of XmlElement)

    Private Sub New(ByVal elem As XmlElement)
        m_elem = elem
        For Each node As XmlNode In elem.ChildNodes
            If node.Name = "Item" Then m_items.Add(DirectCast(node, XmlElement))
        Next
    End Sub

    Public Shared Function CreateDataList(ByVal serializer As AppFrameLib.Serializer, ByVal path As String) As ReferenceDataInfo()
        Dim result As New List(Of ReferenceDataInfo)
        For Each elem As XmlElement In serializer.GetChildElements(path)
            result.Add(New ReferenceDataInfo(elem))
        Next
        Return result.ToArray()
    End Function

    ''' <summary>The section's ident.</summary>
    Public ReadOnly Property Text As String
        Get
            Return m_elem.GetAttribute("ident")
        End Get
    End Property

    Public ReadOnly Property Description As String
        Get
            Return m_elem.GetAttribute("description")
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return m_items.Count
        End Get
    End Property

    ''' <summary>The ident of item index of the section.</summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As String
        Get
            Return m_items(index).GetAttribute("ident")
        End Get
    End Property

    Public ReadOnly Property SubDescription(ByVal index As Integer) As String
        Get
            Return m_items(index).GetAttribute("description")
        End Get
    End Property
End Class
