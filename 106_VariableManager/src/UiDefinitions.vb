' Locates UI definition XML for an item and wraps it in an XmlNodeInfo tree. GetDefine first looks
' for a file under the core path's XML folder. When the file is missing, it builds XML from a
' resource template for the IXVANOR and Define idents. XmlNodeInfo copies the chosen element and
' all its descendants into nodes at construction, each carrying its parent's Serializer, its
' position among siblings and its element name. Lookups by index or name then run over that
' prebuilt list.
Imports System.IO
Imports System.Xml
Imports AppFrameLib

Imports FZ_FormBase

Public Class UiDefinitions
    Public Shared Function IsDefined(ByVal itemIdent As String, ByVal uiIdent As String) As Boolean
        Return True
    End Function

    Public Shared Function GetDefine(ByVal itemIdent As String, ByVal uiIdent As String, ByVal rootName As String) As XmlNodeInfo

        ' The file is <core path>\XML\<itemIdent>_<uiIdent>.xml; for example, item "Abc" with
        ' "IXVANOR" → XML\Abc_IXVANOR.xml.
        Dim xmlPath As String = Path.Combine(FZ_FormBase.GetCoreRAPath(), _
                                          "XML\" & itemIdent & "_" & uiIdent & ".xml")
        Dim coreItemIdent As String = itemIdent
        ' An ident starting with a digit gets an "A" prefix, so "123" becomes "A123". It fills
        ' slot {1} of the templates, while the unmodified ident fills slot {0}.
        If IsNumeric(itemIdent.Chars(0)) Then
            coreItemIdent = "A" & itemIdent
        End If

        Dim ret As XmlNodeInfo = Nothing
        If File.Exists(xmlPath) Then
            ret = New XmlNodeInfo(xmlPath, rootName)
        Else
            ' Only IXVANOR and Define have fallbacks, so any other uiIdent without a file returns
            ' Nothing.
            Select Case uiIdent
                Case "IXVANOR"
                    '未定義の場合、既定、書き込み不可、表示全項目でのデフォルト値を取得
                    Dim xml As String = ""
                    Dim unitDataPath As String = Path.Combine(FZ_FormBase.GetCoreRAPath(), _
                        itemIdent & "_UnitData.xml")
                    ' The choice of template depends on whether <core
                    ' path>\<itemIdent>_UnitData.xml exists. That file sits at the core path
                    ' itself, not in its XML folder.
                    If File.Exists(unitDataPath) Then
                        xml = String.Format(My.Resources.Resources.Default_IXVANOR, _
                                                    itemIdent, coreItemIdent)
                    Else

                        xml = String.Format(My.Resources.Resources.Default_IXVANOR_NoUnitData, _
                                                    itemIdent, coreItemIdent)
                    End If
                    ret = XmlNodeInfo.CreateFromString(xml, rootName)

                Case "Define"
                    ret = XmlNodeInfo.CreateFromString(My.Resources.Resources.Default_Define, rootName)
            End Select
        End If
        Return ret
    End Function
End Class

''' <summary>
''' Wraps an XML element as a tree whose children are all built eagerly in the constructors. Every
''' node in a tree uses the serializer of the node that built it.
''' </summary>
Public Class XmlNodeInfo
    Private m_serializer As Serializer = Nothing
    Private m_dataNode As XmlElement = Nothing
    Private m_index As Integer = -1
    Private m_childs As List(Of XmlNodeInfo)
    Private m_keyName As String

    Private Sub New()
        m_childs = New List(Of XmlNodeInfo)
    End Sub

    ''' <summary>
    ''' A missing file leaves an empty node with index -1. A file without the named element leaves
    ''' index 0, but IsExist is False and there are no children.
    ''' </summary>
    Public Sub New(ByVal filePath As String, ByVal path As String)
        m_childs = New List(Of XmlNodeInfo)
        If Not IO.File.Exists(filePath) Then Exit Sub

        m_serializer = New Serializer(filePath, "Reference", False)
        m_dataNode = m_serializer.GetElementByName(path, False)
        m_index = 0
        If m_dataNode Is Nothing Then Exit Sub
        m_keyName = m_dataNode.Name
        For i = 0 To m_dataNode.ChildNodes.Count - 1
            Dim childElement As XmlElement = CType(m_dataNode.ChildNodes(i), XmlElement)
            m_childs.Add(New XmlNodeInfo(m_serializer, childElement, i))
        Next
    End Sub
    ''' <summary>
    ''' Builds the same shape of tree as the file constructor, but from XML text.
    ''' </summary>
    Public Shared Function CreateFromString(ByVal xml As String, ByVal path As String) As XmlNodeInfo
        Dim ret As New XmlNodeInfo
        ret.m_serializer = New Serializer("Reference", False)
        ret.m_serializer.LoadXML(xml, "Reference")
        ret.m_dataNode = ret.m_serializer.GetElementByName(path, False)
        ret.m_index = 0
        If ret.m_dataNode Is Nothing Then Return ret
        ret.m_keyName = ret.m_dataNode.Name
        For i = 0 To ret.m_dataNode.ChildNodes.Count - 1
            Dim childElement As XmlElement = CType(ret.m_dataNode.ChildNodes(i), XmlElement)
            ret.m_childs.Add(New XmlNodeInfo(ret.m_serializer, childElement, i))
        Next
        Return ret
    End Function

    ''' <summary>
    ''' nodeIndex is the child's position under its parent and is reported by Index.
    ''' </summary>
    Private Sub New(ByVal parentSerializer As Serializer, ByVal node As XmlElement, ByVal nodeIndex As Integer)
        m_childs = New List(Of XmlNodeInfo)
        If node Is Nothing OrElse parentSerializer Is Nothing Then Exit Sub

        m_serializer = parentSerializer
        m_dataNode = node
        m_index = nodeIndex
        m_keyName = m_dataNode.Name
        For i = 0 To m_dataNode.ChildNodes.Count - 1
            Dim childElement As XmlElement = CType(m_dataNode.ChildNodes(i), XmlElement)
            m_childs.Add(New XmlNodeInfo(m_serializer, childElement, i))
        Next
    End Sub

    ''' <summary>
    ''' False when the source file or the named element was not found.
    ''' </summary>
    Public ReadOnly Property IsExist() As Boolean
        Get
            Return Not (m_dataNode Is Nothing)
        End Get
    End Property


    ''' <summary>
    ''' Returns "" when no serializer was loaded, which happens when the file was missing.
    ''' </summary>
    Public Function GetAttribute(ByVal name As String) As String
        If m_serializer Is Nothing Then Return ""
        Return m_serializer.GetAttribute(m_dataNode, name)
    End Function

    Public ReadOnly Property ChildCount() As Integer
        Get
            Return m_childs.Count
        End Get
    End Property

    Default Public ReadOnly Property Child(ByVal index As Integer) As XmlNodeInfo
        Get
            Return m_childs(index)
        End Get
    End Property

    ''' <summary>
    ''' Returns the first child whose element name matches, ignoring case, or Nothing when none
    ''' matches.
    ''' </summary>
    Default Public ReadOnly Property Child(ByVal name As String) As XmlNodeInfo
        Get
            For Each childInfo As XmlNodeInfo In m_childs
                If String.Compare(name, childInfo.KeyName, True) = 0 Then
                    Return childInfo
                End If
            Next
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property Index() As Integer
        Get
            Return m_index
        End Get
    End Property

    Public ReadOnly Property KeyName() As String
        Get
            Return m_keyName
        End Get
    End Property
    Public ReadOnly Property Serializer() As Serializer
        Get
            Return m_serializer
        End Get
    End Property
End Class
