' Stand-in for the SDK's UnitDataControl.UnitDataInfo: one data item of a processing item, an element below UNITDATA in <ident>_UnitData.xml.
' The element name is the item's ident; its attributes carry the properties of the same name (InputParam, OutputParam, EditableList
' "1"/"0", MessageIdent, Precondition, EditableData ":"-separated, MultiNum, MultiOffset, LoopCount, Kind = Group | SubGroup | Action |
' LoopStart | LoopEnd); a child element Setting describes its setting dialog (attribute Type names the ProcItemDialog class).
Partial Public Class UnitDataInfo
    Private m_elem As XmlElement
    Private m_path As String

    Private Sub New(ByVal elem As XmlElement, ByVal path As String)
        m_elem = elem
        m_path = path
    End Sub

    ''' <summary>One entry for each element below the path, in file order.</summary>
    Public Shared Function CreateDataList(ByVal serializer As Serializer, ByVal path As String) As UnitDataInfo()
        Dim result As New List(Of UnitDataInfo)
        For Each elem As XmlElement In serializer.GetChildElements(path)
            result.Add(New UnitDataInfo(elem, path & "." & elem.Name))
        Next
        Return result.ToArray()
    End Function

    Private Function Attr(ByVal name As String) As String
        Return m_elem.GetAttribute(name)
    End Function

    Private Function IntAttr(ByVal name As String) As Integer
        Dim value As Integer = 0
        Integer.TryParse(Attr(name), value)
        Return value
    End Function

    Public ReadOnly Property Ident() As String
        Get
            Return m_elem.Name
        End Get
    End Property
    Public ReadOnly Property InputParam() As String
        Get
            Return Attr("InputParam")
        End Get
    End Property
    Public ReadOnly Property OutputParam() As String
        Get
            Return Attr("OutputParam")
        End Get
    End Property
    Public ReadOnly Property EditableList() As String
        Get
            Return Attr("EditableList")
        End Get
    End Property
    Public ReadOnly Property MessageIdent() As String
        Get
            Return Attr("MessageIdent")
        End Get
    End Property
    Public ReadOnly Property Precondition() As String
        Get
            Return Attr("Precondition")
        End Get
    End Property
    ''' <summary>A new array on every read, so a caller may change its entries.</summary>
    Public ReadOnly Property EditableData() As String()
        Get
            If Attr("EditableData") = "" Then Return New String() {}
            Return Attr("EditableData").Split(":"c)
        End Get
    End Property
    Public ReadOnly Property MultiData() As Boolean
        Get
            Return MultiNum > 0
        End Get
    End Property
    Public ReadOnly Property MultiNum() As Integer
        Get
            Return IntAttr("MultiNum")
        End Get
    End Property
    Public ReadOnly Property MultiOffset() As Integer
        Get
            Return IntAttr("MultiOffset")
        End Get
    End Property
    Public ReadOnly Property LoopCount() As Integer
        Get
            Return IntAttr("LoopCount")
        End Get
    End Property
    Public ReadOnly Property IsGroup() As Boolean
        Get
            Return Attr("Kind") = "Group"
        End Get
    End Property
    Public ReadOnly Property IsSubGroup() As Boolean
        Get
            Return Attr("Kind") = "SubGroup"
        End Get
    End Property
    Public ReadOnly Property IsAction() As Boolean
        Get
            Return Attr("Kind") = "Action"
        End Get
    End Property
    Public ReadOnly Property IsLoopStart() As Boolean
        Get
            Return Attr("Kind") = "LoopStart"
        End Get
    End Property
    Public ReadOnly Property IsLoopEnd() As Boolean
        Get
            Return Attr("Kind") = "LoopEnd"
        End Get
    End Property
    ''' <summary>Path of the Setting element (for ProcItemDialog.DialogFactory), even when the item has none.</summary>
    Public ReadOnly Property SettingNode() As String
        Get
            Return m_path & ".Setting"
        End Get
    End Property
    Public ReadOnly Property SettingNodeElem() As XmlElement
        Get
            Return m_elem("Setting")
        End Get
    End Property
End Class
