' Stores a unit's parameter definitions keyed by element name. The indexer treats only keys
' starting with "%" as references into the stored set.
Imports FZ_FormBase

''' <summary>
''' パラメータ定義のコレクションクラス
''' </summary>
Public Class ParamDefinitionCollection
    Private m_list As New Dictionary(Of String, ParamDefinition)
    Private m_itemIdent As String = ""

    Friend Sub New(ByVal itemIdent As String)
        m_itemIdent = itemIdent
    End Sub

    Friend Sub Add(ByVal item As ParamDefinition)
        m_list.Add(item.Key, item)
    End Sub

    Friend Sub Clear()
        m_list.Clear()
    End Sub

    Public Function Contains(ByVal item As ParamDefinition) As Boolean
        Return m_list.ContainsKey(item.Key)
    End Function

    Public ReadOnly Property Count() As Integer
        Get
            Return m_list.Count
        End Get
    End Property

    Friend Function Remove(ByVal item As ParamDefinition) As Boolean
        Return m_list.Remove(item.Key)
    End Function

    Default Public Overloads ReadOnly Property Item(ByVal key As String) As ParamDefinition
        Get
            If String.IsNullOrEmpty(key) Then Return Nothing
            ' A key without a leading "%" gets a new ad hoc string definition on every call, and
            ' that definition is not stored.
            If key(0) <> "%"c Then Return New ParamDefinition(m_itemIdent, key)
            ' TrimStart removes every leading "%", so "%Gain" and "%%Gain" both look up "Gain". A
            ' key that is not stored makes the dictionary throw.
            key = key.TrimStart("%"c)
            Return m_list(key)
        End Get
    End Property

    Public Function GetKeys() As String()
        Return m_list.Keys.ToArray
    End Function
End Class
