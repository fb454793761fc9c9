' Holds settings as an XmlDocument under one named root element, with elements addressed by
' dot-separated paths such as "A.B.C" and values stored as attributes. GetElementByName resolves
' every path, and it can either create missing levels or return Nothing. Values pass through
' GetConvertedString and GetConvertedObject, which handle only Integer, Double, String and
' Boolean. With isRemote set, Load and Save go through a local temp file that is exchanged using
' FZ_FormBase.GetFile and PutFile.
Imports FZ_FormBase
Imports System.Xml
Imports System.IO

Public Class Serializer
    Dim _xml As XmlDocument
    Dim _rootElement As XmlElement
    Dim m_isRemote As Boolean = False
    ''' <summary>
    ''' Set only by Load: True when the loaded document's top-level element is not named root, in
    ''' which case path lookups have no root to start from.
    ''' </summary>
    Public errFlag As Boolean = False
    Public Shared ReadOnly Property Delimiter() As String
        Get
            Return "."
        End Get
    End Property

    Public Sub New(ByVal root As String, Optional ByVal isRemote As Boolean = False)
        _xml = New XmlDocument()
        ' With no resolver, loading does not fetch external DTDs or entities.
        _xml.XmlResolver = Nothing
        _xml.AppendChild(_xml.CreateXmlDeclaration("1.0", "UTF-8", "no"))
        _rootElement = _xml.CreateElement(root)
        _xml.AppendChild(_rootElement)
        m_isRemote = isRemote
    End Sub

    Public Sub New(ByVal fileName As String, ByVal root As String, Optional ByVal isRemote As Boolean = False)
        m_isRemote = isRemote
        _xml = New XmlDocument()
        _xml.XmlResolver = Nothing
        Load(fileName, root)
    End Sub

    Public Sub Load(ByVal fileName As String, ByVal root As String)
        Dim tgtName As String = fileName
        Dim res As Integer = 0

        ' In remote mode, the file is first copied to a fresh temp file, and a non-zero result
        ' from GetFile counts as failure.
        If m_isRemote Then
            tgtName = System.IO.Path.GetTempFileName()
            res = FZ_FormBase.FZ_FormBase.GetFile(fileName, tgtName)
        End If

        If res = 0 Then
            Try
                _xml.Load(tgtName)
            Finally
                ' The temp copy is deleted even if parsing throws.
                If m_isRemote AndAlso File.Exists(tgtName) Then
                    File.Delete(tgtName)
                End If
            End Try
            _rootElement = _xml.Item(root)
        Else
            _xml.AppendChild(_xml.CreateXmlDeclaration("1.0", "UTF-8", "no"))
            _rootElement = _xml.CreateElement(root)
            _xml.AppendChild(_rootElement)
        End If
        If _rootElement Is Nothing Then
            errFlag = True
        Else
            errFlag = False
        End If

        If m_isRemote = True Then
            If File.Exists(tgtName) = True Then
                File.Delete(tgtName)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Unlike Load, this leaves errFlag unchanged; _rootElement becomes Nothing if the document
    ''' element is not named root.
    ''' </summary>
    Public Sub LoadXML(ByVal xmlString As String, ByVal root As String)
        _xml.LoadXml(xmlString)
        _rootElement = _xml.Item(root)
    End Sub

    Public Sub Save(ByVal fileName As String)
        Dim outputName As String = fileName
        ' A remote save writes a local temp file first and then hands it to PutFile.
        If m_isRemote = True Then
            outputName = System.IO.Path.GetTempFileName()
        End If

        _xml.Save(outputName)

        If m_isRemote = True Then
            FZ_FormBase.FZ_FormBase.PutFile(outputName, fileName)

            If File.Exists(outputName) = True Then
                File.Delete(outputName)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Walks the path from the root and reuses the first child of each name, creating any level
    ''' that is missing. An empty segment becomes NoName, so "A..C" yields root/A/NoName/C.
    ''' </summary>
    Public Sub AddElement(ByVal fullName As String)
        Dim parent As XmlElement

        If fullName Is Nothing Then
            Return
        End If

        Dim tmparray() As String = fullName.Split(New Char() {CChar(Delimiter)})
        parent = _rootElement

        Dim node As XmlElement = Nothing, name As String

        For Each name In tmparray
            If name = "" Then
                name = "NoName"
            End If
            node = parent(name)
            If node Is Nothing Then
                node = _xml.CreateElement(name)
                parent.AppendChild(node)
            End If
            parent = node
        Next
    End Sub

    ''' <summary>
    ''' Deleting dest first makes the copy a replacement rather than a merge. Both lookups create
    ''' missing paths, so a missing source leaves empty elements at both source and dest.
    ''' </summary>
    Public Sub CopyElements(ByVal source As String, ByVal dest As String)
        Dim sourceEl As XmlElement
        Dim destEl As XmlElement
        Dim attr As XmlAttribute
        Dim chldEl As XmlNode

        'xmlelementを上書きする
        DeleteElement(dest)

        sourceEl = GetElementByName(source, True)
        destEl = GetElementByName(dest, True)

        '属性をコピー
        For Each attr In sourceEl.Attributes
            destEl.SetAttribute(attr.Name, attr.Value)
        Next

        '子xmlelementのコピー
        For Each chldEl In sourceEl.ChildNodes
            ' Deep clones keep dest from sharing nodes with source.
            destEl.AppendChild(chldEl.CloneNode(True))
        Next

    End Sub

    Public Sub DeleteElement(ByVal fullName As String)
        Dim delEl As XmlElement
        Dim parentEl As XmlElement

        delEl = GetElementByName(fullName, False)
        If delEl Is Nothing = False Then
            ' A path always has at least one segment, so the element found lies below the root and
            ' its parent is an element.
            parentEl = CType(delEl.ParentNode, XmlElement)
            If parentEl Is Nothing = False Then
                parentEl.RemoveChild(delEl)
            End If
        End If

    End Sub

    Public Function ElementExist(ByVal fullName As String) As Boolean
        Dim node As XmlElement = GetElementByName(fullName, False)

        If node Is Nothing Then
            Return False
        End If

        Return True
    End Function


    Public Function GetChildName(ByVal fullName As String) As String()
        Dim parent As XmlElement = GetElementByName(fullName, False)
        Dim child As XmlNode

        If parent Is Nothing Then
            Return New String() {}
        End If

        Dim res As New List(Of String)
        For Each child In parent.ChildNodes
            ' Only elements are listed; text and comment children are skipped.
            If TypeOf child Is XmlElement Then res.Add(child.Name)
        Next

        Return res.ToArray()
    End Function

    Public Function GetChildElements(ByVal fullName As String) As XmlElement()
        Dim parent As XmlElement = GetElementByName(fullName, False)
        Dim child As XmlNode

        If parent Is Nothing Then
            Return New XmlElement() {}
        End If

        Dim res As New List(Of XmlElement)
        For Each child In parent.ChildNodes
            If TypeOf child Is XmlElement Then res.Add(CType(child, XmlElement))
        Next

        Return res.ToArray()
    End Function
    ''' <summary>
    ''' Creates the path if needed and overwrites any attribute with the same name. For example,
    ''' SetValue("Win.Pos", "X", GetType(Integer), 12) gives &lt;Win&gt;&lt;Pos
    ''' X="12"/&gt;&lt;/Win&gt; under the root.
    ''' </summary>
    Public Sub SetValue(ByVal element As String, ByVal paramName As String, ByVal type As Type, ByVal value As Object)
        Dim elem As XmlElement = GetElementByName(element, True)
        elem.SetAttribute(paramName, GetConvertedString(type, value))
    End Sub


    Public Function GetValue(ByVal element As String, ByVal paramName As String, ByVal type As Type, ByRef value As Object) As Boolean
        Dim elem As XmlElement = GetElementByName(element, False)

        If elem Is Nothing Then
            Return False
        End If

        If elem.Attributes.Count <= 0 Then
            Return False
        End If

        Dim tmp As String = GetAttribute(elem, paramName)

        ' GetAttribute returns an empty string when the attribute is missing, so only HasAttribute
        ' tells a missing value from an empty one.
        If tmp Is Nothing = True OrElse Not elem.HasAttribute(paramName) Then
            Return False
        End If
        ' A missing attribute returns False. Empty text converts to Nothing for non-String
        ' types.
        value = GetConvertedObject(type, tmp)
        Return True
    End Function
    ''' <summary>
    ''' Same as the path overload, but for an element already in hand, such as one from
    ''' GetChildElements.
    ''' </summary>
    Public Function GetValue(ByVal elem As XmlElement, ByVal paramName As String, ByVal type As Type, ByRef value As Object) As Boolean
        If elem Is Nothing Then
            Return False
        End If

        If elem.Attributes.Count <= 0 Then
            Return False
        End If

        Dim tmp As String = GetAttribute(elem, paramName)

        If tmp Is Nothing = True OrElse Not elem.HasAttribute(paramName) Then
            Return False
        End If
        value = GetConvertedObject(type, tmp)
        Return True
    End Function


    ''' <summary>
    ''' Reverse of GetConvertedObject. Nothing, or an unsupported type, gives an empty string,
    ''' numbers use ToString in the current culture, and a Boolean becomes "True" or "False".
    ''' </summary>
    Public Shared Function GetConvertedString(ByVal type As Type, ByVal value As Object) As String
        Dim res As String = ""
        Select Case True
            Case value Is Nothing
                res = ""
            Case type Is GetType(Integer)
                res = value.ToString()
            Case type Is GetType(Double)
                res = value.ToString()
            Case type Is GetType(String)
                res = CType(value, String)
            Case type Is GetType(Boolean)
                res = CStr(CType(value, Boolean))
            Case Else
                res = ""
        End Select
        Return res
    End Function

    Public Shared Function GetConvertedObject(ByVal type As Type, ByVal text As String) As Object
        Dim res As Object = Nothing
        Select Case True
            ' Empty text yields Nothing for every type except String, which keeps the empty
            ' string.
            Case (text = "") AndAlso Not (type Is GetType(String))
                res = Nothing

            Case type Is GetType(Integer)
                Dim intValue As Integer
                ' Integer text that does not parse leaves res as Nothing.
                If (Integer.TryParse(text, intValue)) Then
                    res = intValue
                End If
            Case type Is GetType(Double)
                If (IsNumeric(text)) Then
                    res = Double.Parse(text)
                End If
            Case type Is GetType(String)
                res = text
            Case type Is GetType(Boolean)
                ' Boolean.Parse accepts "True" or "False" in any letter case and throws
                ' FormatException on any other text.
                res = Boolean.Parse(text)
            Case Else
                res = Nothing

        End Select
        Return res
    End Function

    Public Function GetAttribute(ByVal elem As XmlElement, ByVal name As String) As String
        Return elem.GetAttribute(name)
    End Function

    ''' <summary>
    ''' Returns attribute names only; the result is an empty array when the element is missing or
    ''' has no attributes.
    ''' </summary>
    Public Function GetAttributes(ByVal element As String) As String()
        Dim elem As XmlElement
        Dim attr As XmlAttribute


        Dim res As New List(Of String)

        elem = GetElementByName(element, False)

        If elem Is Nothing Then
            Return res.ToArray()
        End If

        If elem.Attributes.Count <= 0 Then
            Return res.ToArray()
        End If


        For Each attr In elem.Attributes
            res.Add(attr.Name)
        Next
        Return res.ToArray()
    End Function

    ''' <summary>
    ''' When flag is True, missing levels are created; when it is False, the lookup returns Nothing
    ''' at the first missing level. Segments are split on Delimiter, an empty segment maps to
    ''' NoName, and each step takes the first child element with that name. For example, "A.B" with
    ''' no B under A returns Nothing when flag is False.
    ''' </summary>
    Public Function GetElementByName(ByVal fullName As String, ByVal flag As Boolean) As XmlElement
        Dim node As XmlElement
        If fullName Is Nothing Then
            Return Nothing
        End If

        Dim tmparray() As String = fullName.Split(New Char() {CChar(Delimiter)})
        node = _rootElement

        Dim child As XmlElement = Nothing, name As String

        For Each name In tmparray
            If name = "" Then
                name = "NoName"
            End If

            child = node(name)
            If child Is Nothing Then
                If flag Then
                    child = _xml.CreateElement(name)
                    node.AppendChild(child)
                Else
                    Return Nothing
                End If
            End If
            node = child
        Next
        Return node
    End Function
End Class
