' Turns an enum definition string into a keyed set of value/display-text pairs. CreateEnumValues
' splits the text, looks up each message ident through a text-data handle it opens before the loop
' and closes after it, and fills an EnumValueCollection keyed by the raw value string. The
' collection then maps stored values back to their display text.
Imports AppFrameLib

Imports FZ_FormBase


''' <summary>
''' 列挙型のひとつの値を表すクラス
''' </summary>
Public Class EnumValue
    Private m_value As String
    Private m_message As String

    Private Sub New(ByVal valueText As String, ByVal messageText As String)
        m_value = valueText
        m_message = messageText
    End Sub

    Public ReadOnly Property Value() As String
        Get
            Return m_value
        End Get
    End Property
    Public ReadOnly Property Message() As String
        Get
            Return m_message
        End Get
    End Property

    ''' <summary>
    ''' Returns the message rather than the value, so an instance converted to text shows its
    ''' display text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return m_message
    End Function

    ''' <summary>
    ''' enumText has the form "value:msgIdent;value:msgIdent". For example, "0:ID_A;1:ID_B" yields
    ''' two entries keyed "0" and "1", whose messages are the texts for ID_A and ID_B. A repeated
    ''' value makes Add throw.
    ''' </summary>
    Public Shared Function CreateEnumValues(ByVal itemIdent As String, ByVal enumText As String) As EnumValueCollection
        Dim enums As String()
        Dim ret As New EnumValueCollection
        Dim msgHandle As IntPtr = OpenTextData(itemIdent, 0)

        enums = Split(enumText, ";")
        For Each element As String In enums
            Dim items As String() = Split(element, ":")
            Dim msg As String = FZ_FormBase.GetText(msgHandle, items(1))
            ret.Add(New EnumValue(items(0), msg))
        Next
        CloseTextData(msgHandle)

        Return ret
    End Function
End Class

''' <summary>
''' 列挙型の値のコレクション
''' </summary>
Public Class EnumValueCollection
    Private m_list As New Dictionary(Of String, EnumValue)

    Friend Sub Add(ByVal value As EnumValue)
        m_list.Add(value.Value, value)
    End Sub

    Friend Sub Clear()
        m_list.Clear()
    End Sub

    Public Function Contains(ByVal value As String) As Boolean
        Return m_list.ContainsKey(value)
    End Function

    Public ReadOnly Property Count() As Integer
        Get
            Return m_list.Count
        End Get
    End Property

    Friend Function Remove(ByVal value As String) As Boolean
        Return m_list.Remove(value)
    End Function

    ''' <summary>
    ''' Non-numeric input gives "". Numeric text is normalised through Double to Integer before
    ''' lookup, so "2.0" finds key "2". CInt rounds halves to even, so "2.5" also finds "2". A
    ''' normalised value with no entry makes the dictionary indexer throw.
    ''' </summary>
    Public Function GetMessageText(ByVal value As String) As String
        If Not IsNumeric(value) Then Return ""
        value = CInt(CDbl(value)).ToString()
        Return m_list(value).Message
    End Function

    Public Function GetEnumValue(ByVal value As String) As EnumValue
        Return m_list(value)
    End Function

    Public Function ToArray() As EnumValue()
        Return m_list.Values.ToArray
    End Function
End Class
