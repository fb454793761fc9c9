' Stores settings as nested XML elements addressed by dot-separated paths, and keeps values as
' attributes converted to and from text for Integer, Double, String and Boolean. One constructor
' builds an empty document with a declaration and root element, and the other loads from a file.
' When isRemote is set, Load and Save go through a temporary local file. Every path method
' resolves through GetElementByName starting at _rootElement, so a root must be in place first.
' errFlag reports whether the last Load found the named root.
Imports System.Xml
''' <summary>
''' ユーザー定義情報・一般定義情報を書き込むクラスです
''' </summary>
''' <remarks></remarks>
Public Class Serializer
    ''' <summary>
    ''' This holds the whole document; Load, LoadXML and Save act on it in place.
    ''' </summary>
    Private _xml As XmlDocument
    ''' <summary>
    ''' This is the starting point for every dotted path; paths never address the root itself.
    ''' </summary>
    Private _rootElement As XmlElement

    ''' <summary>
    ''' When True, Load and Save copy through a temporary local file using FZ_FormBase's GetFile and
    ''' PutFile.
    ''' </summary>
    Private m_isRemote As Boolean = False
    ''' <summary>
    ''' The constructors set this to False; only Load updates it.
    ''' </summary>
    Public errFlag As Boolean

    ''' <summary>ユーザー設定のタグ区切り文字列</summary>
    Public Shared ReadOnly Property Delimiter() As String
        Get
            Return "."
        End Get
    End Property

    ''' <summary>空のデータファイルを作成します</summary>
    ''' <param name="root">データのルート要素の名前</param>
    Public Sub New(ByVal root As String, Optional ByVal isRemote As Boolean = False)
        errFlag = False
        _xml = New XmlDocument
        ' With the resolver cleared, no external entities or DTDs are fetched while loading.
        _xml.XmlResolver = Nothing
        ' The declaration is written as UTF-8 with standalone set to "no", so saved files begin
        ' with it.
        _xml.AppendChild(_xml.CreateXmlDeclaration("1.0", "UTF-8", "no"))
        _rootElement = _xml.CreateElement(root)
        _xml.AppendChild(_rootElement)
        m_isRemote = isRemote
    End Sub
    ''' <summary>指定されたファイルからデータファイルを作成します</summary>
    ''' <param name="fileName">読み込むファイル名</param>
    ''' <param name="root">ルート要素名</param>
    Public Sub New(ByVal fileName As String, ByVal root As String, Optional ByVal isRemote As Boolean = False)
        errFlag = False
        m_isRemote = isRemote
        _xml = New XmlDocument
        _xml.XmlResolver = Nothing
        Load(fileName, root)
    End Sub
    ''' <summary>ファイルからデータをロードします</summary>
    ''' <param name="fileName">ファイル名</param>
    ''' <param name="root">ルート要素名</param>
    Public Sub Load(ByVal fileName As String, ByVal root As String)
        Dim ret As Integer
        Dim loadFileName As String = fileName
        ret = 0
        If m_isRemote Then
            loadFileName = System.IO.Path.GetTempFileName
            ' A return value of 0 is treated as success. Any other value skips loading and starts
            ' an empty document with the requested root.
            ret = FZ_FormBase.FZ_FormBase.GetFile(fileName, loadFileName)
        End If
        If ret = 0 Then
            Try
                ' If parsing fails, the temporary copy is deleted and the exception is rethrown,
                ' so the caller still sees the failure.
                _xml.Load(loadFileName)
            Catch
                If m_isRemote AndAlso System.IO.File.Exists(loadFileName) Then
                    System.IO.File.Delete(loadFileName)
                End If
                Throw
            End Try
            ' Item returns the top-level element with this name, or Nothing when the document's
            ' root has a different name; the Nothing case sets errFlag below.
            _rootElement = _xml.Item(root)
        Else
            ' Fallback used when GetFile fails: the document gets the same empty declaration and
            ' root that the first constructor creates.
            _xml.AppendChild(_xml.CreateXmlDeclaration("1.0", "UTF-8", "no"))
            _rootElement = _xml.CreateElement(root)
            _xml.AppendChild(_rootElement)
        End If
        If _rootElement Is Nothing Then
            ' errFlag is set here and cleared below when the root is found, so each Load reports
            ' its own result.
            errFlag = True
        Else
            errFlag = False
        End If
        ' The temporary copy is removed whether or not the root was found.
        If m_isRemote AndAlso System.IO.File.Exists(loadFileName) Then
            System.IO.File.Delete(loadFileName)
        End If
    End Sub
    ''' <summary>ファイルからデータをロードします</summary>
    ''' <param name="xmlString">XML文字列</param>
    ''' <param name="root">ルート要素名</param>
    Public Sub LoadXML(ByVal xmlString As String, ByVal root As String)
        _xml.LoadXml(xmlString)
        _rootElement = _xml.Item(root)
    End Sub
    ''' <summary>ファイルにデータをセーブします</summary>
    ''' <param name="fileName">ファイル名</param>
    Public Sub Save(ByVal fileName As String)
        Dim saveFileName As String = fileName
        If m_isRemote Then
            ' For remote saves, the document is written to a temporary file, copied to the target
            ' with PutFile, and the temporary file is then deleted.
            saveFileName = System.IO.Path.GetTempFileName
        End If
        _xml.Save(saveFileName)
        If m_isRemote Then
            FZ_FormBase.FZ_FormBase.PutFile(saveFileName, fileName)
            If System.IO.File.Exists(saveFileName) Then
                System.IO.File.Delete(saveFileName)
            End If
        End If
    End Sub
    ''' <summary>パス名のエレメントを追加します</summary>
    ''' <param name="fullName">パス名</param>
    ''' <remarks>指定されたパス名のエレメントが存在しない場合、必要なエレメントを作成します</remarks>
    Public Sub AddElement(ByVal fullName As String)
        If fullName Is Nothing Then Exit Sub

        ' For example, "User.Window" becomes {"User", "Window"}, which yields root/User/Window.
        Dim elems() As String = fullName.Split(CChar(Serializer.Delimiter))
        Dim parent As XmlElement = Me._rootElement
        Dim child As XmlElement = Nothing
        For Each elem As String In elems
            ' Empty segments become "NoName". For example, "a..b" resolves to a/NoName/b, and ""
            ' resolves to a single NoName child of the root.
            If elem = "" Then elem = "NoName"
            ' The element indexer returns the first child element with this name, so when
            ' duplicate names exist, only the first one is followed.
            child = parent(elem)
            If child Is Nothing Then
                child = _xml.CreateElement(elem)
                parent.AppendChild(child)
            End If
            parent = child
        Next
    End Sub

    ''' <summary>配下のエレメント全てをコピーします</summary>
    ''' <param name="source">コピー元パス</param>
    ''' <param name="dest">コピー先パス</param>
    Public Sub CopyElements(ByVal source As String, ByVal dest As String)
        ' The destination is removed first, so nothing already there survives the copy. It is then
        ' recreated as the last child of its parent.
        DeleteElement(dest)
        ' Passing True means a missing source is created empty, so copying from a missing path
        ' leaves an empty destination.
        Dim srcElem As XmlElement = Me.GetElementByName(source, True)
        Dim dstElem As XmlElement = Me.GetElementByName(dest, True)
        ' Attributes are copied by name onto the freshly recreated destination.
        For Each attr As XmlAttribute In srcElem.Attributes
            dstElem.SetAttribute(attr.Name, attr.Value)
        Next
        ' Every child node is cloned, including any text or comment nodes.
        For Each elem As XmlNode In srcElem.ChildNodes
            dstElem.AppendChild(elem.CloneNode(True))
        Next
    End Sub

    ''' <summary>エレメントを削除します</summary>
    ''' <param name="fullName">削除するエレメントのパス</param>
    Public Sub DeleteElement(ByVal fullName As String)
        Dim elm As XmlElement = Me.GetElementByName(fullName, False)
        If elm Is Nothing Then Exit Sub
        ' ParentNode is Nothing only for a detached element, in which case nothing is removed.
        Dim parent As XmlElement = elm.ParentNode
        If parent Is Nothing Then Exit Sub
        parent.RemoveChild(elm)
    End Sub
    ''' <summary>エレメントの存在を確認します</summary>
    ''' <param name="fullName">パス名</param>
    ''' <returns>存在する場合、Trueを返します</returns>
    Public Function ElementExist(ByVal fullName As String) As Boolean
        Dim elm As XmlElement = Me.GetElementByName(fullName, False)
        If elm Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>子エレメントの名前一覧をパスを指定して取得します</summary>
    ''' <param name="fullName">パス名</param>
    ''' <returns>子エレメント名の配列を返します</returns>
    ''' <remarks></remarks>
    Public Function GetChildName(ByVal fullName As String) As String()
        Dim elem As XmlElement = GetElementByName(fullName, False)
        ' A missing path gives an empty array, not Nothing.
        If elem Is Nothing Then Return New String() {}
        Dim result As New List(Of String)
        ' Text or comment children are skipped; only element names are listed.
        For Each child As XmlNode In elem.ChildNodes
            If TypeOf child Is XmlElement Then result.Add(child.Name)
        Next
        Return result.ToArray
    End Function

    ''' <summary>子エレメントの一覧をパスを指定して取得します</summary>
    ''' <param name="fullName">パス名</param>
    ''' <returns>子エレメントの配列を返します</returns>
    ''' <remarks></remarks>
    Public Function GetChildElements(ByVal fullName As String) As XmlElement()
        Dim elem As XmlElement = GetElementByName(fullName, False)
        If elem Is Nothing Then Return New XmlElement() {}
        Dim result As New List(Of XmlElement)
        For Each child As XmlNode In elem.ChildNodes
            If TypeOf child Is XmlElement Then result.Add(DirectCast(child, XmlElement))
        Next
        Return result.ToArray
    End Function
    ''' <summary>値を書き込みます</summary>
    ''' <param name="element">エレメント</param>
    ''' <param name="paramName">属性名</param>
    ''' <param name="type">値のタイプ</param>
    ''' <param name="value">値</param>
    Public Sub SetValue(ByVal element As String, ByVal paramName As String, ByVal type As Type, ByVal value As Object)
        ' Missing elements along the path are created, so writing to a new path adds it.
        Dim elem As XmlElement = GetElementByName(element, True)
        Dim text As String = ""
        ' Unsupported types and Nothing values are written as an empty attribute.
        text = GetConvertedString(type, value)
        elem.SetAttribute(paramName, text)
    End Sub
    ''' <summary>値を読み込みます</summary>
    ''' <param name="element">エレメント</param>
    ''' <param name="paramName">属性名</param>
    ''' <param name="type">値のタイプ</param>
    ''' <param name="value">値</param>
    Public Function GetValue(ByVal element As String, ByVal paramName As String, ByVal type As Type, ByRef value As Object) As Boolean
        Dim elem As XmlElement = GetElementByName(element, False)
        If elem Is Nothing Then Return False

        ' An element with no attributes reads as not found; on a False return, value is left
        ' unchanged.
        If elem.Attributes.Count <= 0 Then Return False

        Dim text As String = GetAttribute(elem, paramName)
        ' XmlElement.GetAttribute returns an empty string for a missing attribute, so a missing
        ' name is detected with HasAttribute and reads as not found.
        If Not elem.HasAttribute(paramName) Then Return False
        value = GetConvertedObject(type, text)
        Return True
    End Function

    ''' <summary>
    ''' Does the same as the path-based overload, but starts from an element the caller already
    ''' holds, such as one returned by GetChildElements.
    ''' </summary>
    Public Function GetValue(ByVal elem As XmlElement, ByVal paramName As String, ByVal type As Type, ByRef value As Object) As Boolean
        If elem Is Nothing Then Return False

        If elem.Attributes.Count <= 0 Then Return False

        Dim text As String = GetAttribute(elem, paramName)
        If Not elem.HasAttribute(paramName) Then Return False
        value = GetConvertedObject(type, text)
        Return True
    End Function
    ''' <summary>オブジェクトから文字列への変換を行ないます</summary>
    ''' <param name="type">型</param>
    ''' <param name="value">値</param>
    ''' <returns>文字列を返します</returns>
    ''' <remarks></remarks>
    Public Shared Function GetConvertedString(ByVal type As Type, ByVal value As Object) As String
        Dim ret As String = ""
        ' Cases are tested in order, so the Nothing check runs before any ToString call.
        Select Case True
            Case value Is Nothing
                ret = ""
            Case type Is GetType(Integer)
                ret = value.ToString
            Case type Is GetType(Double)
                ' ToString formats with the current culture, the same culture that Double.Parse
                ' reads with.
                ret = value.ToString
            Case type Is GetType(String)
                ret = CStr(value)
            Case type Is GetType(Boolean)
                ' Booleans are written as "True" or "False", which Boolean.Parse reads back.
                ret = CStr(CBool(value))
            Case Else
                ret = ""
        End Select
        Return ret
    End Function
    ''' <summary>文字列からオブジェクトへの変換を行ないます</summary>
    ''' <param name="type">型</param>
    ''' <param name="text">文字列</param>
    ''' <returns>オブジェクトへキャストされた値を返します</returns>
    ''' <remarks></remarks>
    Public Shared Function GetConvertedObject(ByVal type As Type, ByVal text As String) As Object
        Dim ret As Object = Nothing
        Select Case True
            ' Empty text gives Nothing for every type except String. So a value written as Nothing
            ' and read as Integer makes GetValue return True with value set to Nothing.
            Case text = "" AndAlso Not type Is GetType(String)
                ret = Nothing
            Case type Is GetType(Integer)
                ' Text that is not a valid Integer, such as "1.5" or a value past Integer range,
                ' gives Nothing.
                Dim intValue As Integer
                If Integer.TryParse(text, intValue) Then
                    ret = intValue
                End If
            Case type Is GetType(Double)
                ' IsNumeric filters the text before Double.Parse, so text that is not numeric
                ' gives Nothing.
                If IsNumeric(text) Then
                    ret = Double.Parse(text)
                End If
            Case type Is GetType(String)
                ret = text
            Case type Is GetType(Boolean)
                ' Unlike Integer and Double, text that is not a Boolean makes Boolean.Parse throw
                ' a FormatException, which propagates to the caller.
                ret = Boolean.Parse(text)
            Case Else
                ret = Nothing
        End Select
        Return ret
    End Function
    ''' <summary>属性名を取得します</summary>
    ''' <param name="elem">エレメント</param>
    ''' <param name="name">属性名</param>
    ''' <returns>値を返します</returns>
    ''' <remarks></remarks>
    Public Function GetAttribute(ByVal elem As XmlElement, ByVal name As String) As String
        ' Returns an empty string when the attribute is absent.
        Return elem.GetAttribute(name)
    End Function
    ''' <summary>属性の一覧取得します</summary>
    ''' <param name="element">エレメント</param>
    ''' <returns>属性名の配列を返します</returns>
    ''' <remarks></remarks>
    Public Function GetAttributes(ByVal element As String) As String()
        Dim result As New List(Of String)
        Dim elem As XmlElement = GetElementByName(element, False)
        If elem Is Nothing Then Return result.ToArray
        ' An element that is missing or has no attributes gives an empty array.
        If elem.Attributes.Count <= 0 Then Return result.ToArray

        For Each ent As XmlAttribute In elem.Attributes
            result.Add(ent.Name)
        Next

        Return result.ToArray
    End Function

    ''' <summary>パス名を指定してエレメントを取得します</summary>
    ''' <param name="fullName">パス名</param>
    ''' <returns>エレメントを返します</returns>
    ''' <remarks></remarks>
    Public Function GetElementByName(ByVal fullName As String, ByVal flag As Boolean) As XmlElement
        If fullName Is Nothing Then Return Nothing

        Dim elems() As String = fullName.Split(CChar(Serializer.Delimiter))
        Dim parent As XmlElement = Me._rootElement
        Dim child As XmlElement = Nothing
        For Each elem As String In elems
            If elem = "" Then elem = "NoName"
            child = parent(elem)
            If child Is Nothing Then
                ' When flag is True, each missing segment is created and appended. When it is
                ' False, the first missing segment returns Nothing.
                If flag Then
                    child = _xml.CreateElement(elem)
                    parent.AppendChild(child)
                Else
                    Return Nothing
                End If
            End If
            parent = child
        Next
        ' After the loop, parent holds the element for the last segment of the path.
        Return parent
    End Function
End Class
