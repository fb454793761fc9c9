' Holds the metadata for one unit parameter and reads and writes that parameter's live value.
' GetUnitParamDefinitions loads a unit's definitions once from the Define/Reference UI definition,
' one per UNITDATA child element, and caches the collection per item ident for the life of the
' process. Each definition keeps its XML attributes, builds enum choices for enum types and array
' index settings for array types, and looks up its title and description text on first use.
' GetValue, SetValue and GetDisplayValue combine the formatted ident with the FZ_FormBase
' unit-data calls.
Imports System.Xml
Imports AppFrameLib

Imports FZ_FormBase
Imports FZ_CustomControl

''' <summary>
''' パラメータ定義を表すクラス
''' </summary>
Public Class ParamDefinition
    ''' <summary>
    ''' Shared across all instances and keyed by item ident. Both GetUnitParamDefinitions overloads
    ''' fill it on first request and return the same collection afterwards.
    ''' </summary>
    Private Shared s_dic As New Dictionary(Of String, ParamDefinitionCollection)
    Private m_itemIdent As String
    Private m_serializer As Serializer = Nothing
    Private m_node As XmlElement = Nothing
    Private m_keyName As String
    Private m_ident As String
    Private m_type As ParamDataType
    Private m_max As String
    Private m_min As String
    Private m_default As String

    Private m_enums As EnumValueCollection = Nothing
    Private m_paramName As String = Nothing
    Private m_description As String = Nothing

    Private m_indexStart As Integer = 0
    Private m_indexCount As Integer = 0
    Private m_indexStep As Integer = 1
    Private m_figNo As String


    Public Shared Function GetUnitParamDefinitions(ByVal unitNo As Integer) As ParamDefinitionCollection
        Dim itemIdent As String = GetUnitItemIdent(unitNo)
        Return GetUnitParamDefinitions(itemIdent)
    End Function

    Public Shared Function GetUnitParamDefinitions(ByVal ident As String) As ParamDefinitionCollection
        If Not s_dic.ContainsKey(ident) Then
            Dim list As New ParamDefinitionCollection(ident)
            Dim serial As Serializer
            Dim definition As XmlNodeInfo = UiDefinitions.GetDefine(ident, "Define", "Reference")
            serial = definition.Serializer
            ' Each UNITDATA child element becomes one definition, keyed by its element name. Two
            ' elements with the same name make Add throw.
            For Each node As XmlElement In serial.GetChildElements("UNITDATA")
                list.Add(New ParamDefinition(ident, serial, node))
            Next
            s_dic.Add(ident, list)
        End If
        Return s_dic(ident)
    End Function

    Friend Sub New(ByVal itemIdent As String, ByVal defSerializer As Serializer, ByVal node As XmlElement)
        m_itemIdent = itemIdent
        m_serializer = defSerializer
        m_node = node
        m_keyName = node.Name
        m_ident = m_serializer.GetAttribute(node, "ident")
        ' Enum.Parse requires the type attribute to name a ParamDataType member exactly. Any other
        ' text throws.
        m_type = System.Enum.Parse(GetType(ParamDataType), m_serializer.GetAttribute(node, "type"))
        m_max = m_serializer.GetAttribute(node, "max")
        m_min = m_serializer.GetAttribute(node, "min")
        m_default = m_serializer.GetAttribute(node, "default")
        m_figNo = m_serializer.GetAttribute(node, "figureNo")
        If m_type = ParamDataType.[enum] OrElse m_type = ParamDataType.enumArray Then
            m_enums = EnumValue.CreateEnumValues(itemIdent, m_serializer.GetAttribute(node, "enumValue"))
        End If

        ' The index settings are read only for array types. Missing attributes keep the defaults:
        ' start 0, count 0, step 1.
        If Me.IsArray Then
            Dim strIdxStart As String = m_serializer.GetAttribute(node, "indexStart")
            If Not String.IsNullOrEmpty(strIdxStart) Then m_indexStart = CInt(strIdxStart)
            Dim strIdxCount As String = m_serializer.GetAttribute(node, "indexCount")
            If Not String.IsNullOrEmpty(strIdxCount) Then m_indexCount = CInt(strIdxCount)
            Dim strIdxStep As String = m_serializer.GetAttribute(node, "indexStep")
            If Not String.IsNullOrEmpty(strIdxStep) Then m_indexStep = CInt(strIdxStep)
        End If
    End Sub
    ''' <summary>
    ''' Builds an ad hoc string definition with no XML node, whose ident is the key itself.
    ''' GetAttribute then returns "" and Max, Min and Default stay Nothing.
    ''' </summary>
    Friend Sub New(ByVal itemIdent As String, ByVal paramIdent As String)
        m_itemIdent = itemIdent
        m_keyName = paramIdent
        m_ident = paramIdent
        m_type = ParamDataType.[string]
    End Sub

    Public ReadOnly Property Key() As String
        Get
            Return m_keyName
        End Get
    End Property
    Public ReadOnly Property Ident() As String
        Get
            Return m_ident
        End Get
    End Property

    Public ReadOnly Property Type() As ParamDataType
        Get
            Return m_type
        End Get
    End Property

    Public ReadOnly Property IsArray() As Boolean
        Get
            If m_type = ParamDataType.intArray OrElse _
               m_type = ParamDataType.doubleArray OrElse _
               m_type = ParamDataType.stringArray OrElse _
               m_type = ParamDataType.enumArray Then
                Return True
            Else
                Return False
            End If

        End Get
    End Property

    ''' <summary>
    ''' The ident acts as a format pattern with {0} as the index slot. For example, ident "Gain{0}"
    ''' with start 1, step 2 and arrayIndex 3 gives 1 + 2 × 3 = 7, so the result is "Gain7". The
    ''' scalar overloads pass -1, which has no effect when the ident contains no placeholder.
    ''' </summary>
    Public Function GetFormattedIdent(ByVal arrayIndex As Integer) As String
        Dim ix As Integer = m_indexStart + (m_indexStep * arrayIndex)
        Return String.Format(m_ident, ix)
    End Function


    Public ReadOnly Property Max() As String
        Get
            Return m_max
        End Get
    End Property
    Public ReadOnly Property Min() As String
        Get
            Return m_min
        End Get
    End Property
    Public ReadOnly Property [Default]() As String
        Get
            Return m_default
        End Get
    End Property

    Public ReadOnly Property ParamName() As String
        Get
            ' The text is loaded once, from key & "_title", and kept for later calls. Description
            ' does the same with "_description".
            If m_paramName Is Nothing Then
                Dim msgHandle As IntPtr = OpenTextData(m_itemIdent, 0)
                m_paramName = FZ_FormBase.GetText(msgHandle, m_keyName & "_title")
                CloseTextData(msgHandle)
            End If
            Return m_paramName
        End Get
    End Property
    Public ReadOnly Property Description() As String
        Get
            If m_description Is Nothing Then
                Dim msgHandle As IntPtr = OpenTextData(m_itemIdent, 0)
                m_description = FZ_FormBase.GetText(msgHandle, m_keyName & "_description")
                CloseTextData(msgHandle)
            End If
            Return m_description
        End Get
    End Property
    Public ReadOnly Property EnumValues() As EnumValueCollection
        Get
            Return m_enums
        End Get
    End Property

    Public Function GetAttribute(ByVal name As String) As String
        If m_node Is Nothing Then Return ""
        Return m_node.GetAttribute(name)
    End Function

    Public Function GetValue(ByVal unitNo As Integer) As String
        Return GetValue(unitNo, -1)
    End Function

    Public Function GetValue(ByVal unitNo As Integer, ByVal arrayIndex As Integer) As String
        Dim ret As Integer
        Dim value As String = ""
        ret = FZ_FormBase.GetUnitData(unitNo, GetFormattedIdent(arrayIndex), value)
        ' A non-zero return code from GetUnitData is reported as an empty string.
        If ret <> 0 Then Return ""
        Return value
    End Function

    Public Function GetDisplayValue(ByVal unitNo As Integer) As String
        Return GetDisplayValue(unitNo, -1)
    End Function

    Public Function GetDisplayValue(ByVal unitNo As Integer, ByVal arrayIndex As Integer) As String
        Dim value As String = GetValue(unitNo, arrayIndex)
        If m_type = ParamDataType.[enum] OrElse m_type = ParamDataType.enumArray Then
            ' Enum types are shown as message text. An empty or non-numeric raw value therefore
            ' displays as "".
            value = m_enums.GetMessageText(value)
        End If
        Return value
    End Function

    Public Function SetValue(ByVal unitNo As Integer, ByVal value As String) As Boolean
        Return SetValue(unitNo, -1, value)
    End Function

    Public Function SetValue(ByVal unitNo As Integer, ByVal arrayIndex As Integer, ByVal value As String) As Boolean
        Dim ret As Integer = 0
        ' String types send the text as-is. All other types are converted with CDbl, so
        ' non-numeric text throws before anything is written. The result is True only when the
        ' return code is 0.
        If m_type = ParamDataType.[string] OrElse m_type = ParamDataType.stringArray Then
            ret = FZ_FormBase.SetUnitData(unitNo, GetFormattedIdent(arrayIndex), value)
        Else
            ret = FZ_FormBase.SetUnitData(unitNo, GetFormattedIdent(arrayIndex), CDbl(value))
        End If
        Return 0 = ret
    End Function

    Public Function GetUnitFigureType(ByVal unitNo As Integer) As FIG_TYPE

        '変数組に設定された図形を取得
        If String.IsNullOrEmpty(m_figNo) OrElse Not IsNumeric(m_figNo) Then
            Return FIG_TYPE.NONE ' 数値変換エラー、未定義
        End If
        Dim figType As Integer = 0
        Dim no As Integer = CInt(m_figNo)
        Dim figs() As Integer = New Integer() {}
        ' An empty, non-numeric or failing figureNo lookup yields FIG_TYPE.NONE. Otherwise the
        ' returned integer is cast to FIG_TYPE.
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.GetUnitFigure(unitNo, no, figType, figs)
        If ret <> 0 Then
            Return FIG_TYPE.NONE
        Else
            Return figType
        End If
    End Function
End Class
