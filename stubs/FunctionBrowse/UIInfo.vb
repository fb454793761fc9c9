' Stand-in for the SDK's FunctionBrowse.UIInfo: the editor settings of one macro kind, a child of element UISetting in the macro UI
' setting file: the element name is the macro ident; attributes userFlag (bit of the functions offered), supportAreaExpand,
' refvalueValid, funcValid, labelValid, saveload, clear, labelEdit ("1"/"True" or "0"/"False").
Public Class UIInfo
    Private ReadOnly m_elem As XmlElement

    Private Sub New(ByVal elem As XmlElement)
        m_elem = elem
    End Sub

    Public Shared Function CreateUI(ByVal serializer As AppFrameLib.Serializer) As UIInfo()
        Dim result As New List(Of UIInfo)
        For Each elem As XmlElement In serializer.GetChildElements("UISetting")
            result.Add(New UIInfo(elem))
        Next
        Return result.ToArray()
    End Function

    Public ReadOnly Property Name As String
        Get
            Return m_elem.Name
        End Get
    End Property

    Public ReadOnly Property UserFlag As Integer
        Get
            Return FunctionInfo.Number(m_elem, "userFlag")
        End Get
    End Property

    Public ReadOnly Property SupportAreaExpand As Boolean
        Get
            Return FunctionInfo.Flag(m_elem, "supportAreaExpand")
        End Get
    End Property

    Public ReadOnly Property RefvalueValid As Boolean
        Get
            Return FunctionInfo.Flag(m_elem, "refvalueValid")
        End Get
    End Property

    Public ReadOnly Property FuncValid As Boolean
        Get
            Return FunctionInfo.Flag(m_elem, "funcValid")
        End Get
    End Property

    Public ReadOnly Property LabelValid As Boolean
        Get
            Return FunctionInfo.Flag(m_elem, "labelValid")
        End Get
    End Property

    Public ReadOnly Property Saveload As Boolean
        Get
            Return FunctionInfo.Flag(m_elem, "saveload")
        End Get
    End Property

    Public ReadOnly Property Clear As Boolean
        Get
            Return FunctionInfo.Flag(m_elem, "clear")
        End Get
    End Property

    Public ReadOnly Property LabelEdit As Boolean
        Get
            Return FunctionInfo.Flag(m_elem, "labelEdit")
        End Get
    End Property
End Class
