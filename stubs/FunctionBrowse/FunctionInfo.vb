' Stand-in for the SDK's FunctionBrowse.FunctionInfo: a macro function of the function definition file (element Function, one child
' element each: attributes text, format (the inserted text, {n} for argument n, &#10; for a line break), keyword (";"-separated),
' type (a MethodType name), user (bit mask of the macro kinds that offer it), displayOrder (index in DisplayOrder), description (text
' ident); children Arg (name, type: a ValueType name) and Guide (name, mainClass, itemCount, inst: the editor's input guide)).
Public Class FunctionInfo
    Private ReadOnly m_elem As XmlElement
    Private ReadOnly m_args As New List(Of XmlElement)
    Private ReadOnly m_guides As New List(Of XmlElement)

    Private Sub New(ByVal elem As XmlElement)
        m_elem = elem
        For Each node As XmlNode In elem.ChildNodes
            If node.Name = "Arg" Then m_args.Add(DirectCast(node, XmlElement))
            If node.Name = "Guide" Then m_guides.Add(DirectCast(node, XmlElement))
        Next
    End Sub

    ''' <summary>The functions of the definition file, in file order.</summary>
    Public Shared Function CreateFunctions(ByVal serializer As AppFrameLib.Serializer) As FunctionInfo()
        Dim result As New List(Of FunctionInfo)
        For Each elem As XmlElement In serializer.GetChildElements("Function")
            result.Add(New FunctionInfo(elem))
        Next
        Return result.ToArray()
    End Function

    Public ReadOnly Property Text As String
        Get
            Return m_elem.GetAttribute("text")
        End Get
    End Property

    Public ReadOnly Property Format As String
        Get
            Return m_elem.GetAttribute("format")
        End Get
    End Property

    Public ReadOnly Property Keyword As String
        Get
            Return m_elem.GetAttribute("keyword")
        End Get
    End Property

    Public ReadOnly Property Type As MethodType
        Get
            Return DirectCast([Enum].Parse(GetType(MethodType), m_elem.GetAttribute("type")), MethodType)
        End Get
    End Property

    Public ReadOnly Property User As Integer
        Get
            Return Number(m_elem, "user")
        End Get
    End Property

    Public ReadOnly Property DisplayOrder As Integer
        Get
            Return Number(m_elem, "displayOrder")
        End Get
    End Property

    Public ReadOnly Property Description As String
        Get
            Return m_elem.GetAttribute("description")
        End Get
    End Property

    Public ReadOnly Property ArgmentCount As Integer
        Get
            Return m_args.Count
        End Get
    End Property

    Public ReadOnly Property ArgmentName(ByVal index As Integer) As String
        Get
            Return m_args(index).GetAttribute("name")
        End Get
    End Property

    ''' <summary>The type argument index takes.</summary>
    Public ReadOnly Property ValueInfo(ByVal index As Integer) As ValueType
        Get
            Return DirectCast([Enum].Parse(GetType(ValueType), m_args(index).GetAttribute("type")), ValueType)
        End Get
    End Property

    Public ReadOnly Property Guidecnt As Integer
        Get
            Return m_guides.Count
        End Get
    End Property

    Public ReadOnly Property GuideName(ByVal index As Integer) As String
        Get
            Return m_guides(index).GetAttribute("name")
        End Get
    End Property

    Public ReadOnly Property GuideMainClasse(ByVal index As Integer) As Integer
        Get
            Return Number(m_guides(index), "mainClass")
        End Get
    End Property

    Public ReadOnly Property GuideItemCount(ByVal index As Integer) As Integer
        Get
            Return Number(m_guides(index), "itemCount")
        End Get
    End Property

    Public ReadOnly Property GuideInstName(ByVal index As Integer) As String
        Get
            Return m_guides(index).GetAttribute("inst")
        End Get
    End Property

    ''' <summary>The function written with its arguments (each as its argument's type takes it); lines end in CR LF.</summary>
    Public Function GetInsertText(ByVal args As IValueInfo()) As String
        Dim texts(ArgmentCount - 1) As Object
        For i As Integer = 0 To ArgmentCount - 1
            texts(i) = If(args IsNot Nothing AndAlso i < args.Length AndAlso args(i) IsNot Nothing, args(i).ToString(ValueInfo(i)), "")
        Next
        Return String.Format(Format, texts).Replace(ControlChars.CrLf, ControlChars.Lf).Replace(ControlChars.Lf, ControlChars.CrLf)
    End Function

    Friend Shared Function Number(ByVal elem As XmlElement, ByVal name As String) As Integer
        Dim value As Integer = 0
        Integer.TryParse(elem.GetAttribute(name), value)
        Return value
    End Function

    Friend Shared Function Flag(ByVal elem As XmlElement, ByVal name As String) As Boolean
        Dim text As String = elem.GetAttribute(name)
        Return text = "1" OrElse String.Equals(text, "True", StringComparison.OrdinalIgnoreCase)
    End Function
End Class
