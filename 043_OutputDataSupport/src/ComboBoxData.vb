''' <summary>
''' An item of a combo box bound through DataSource: DisplayMember "Name", ValueMember "Value".
''' </summary>
Public Class ComboBoxData

    Private m_strName As String
    Private m_objValue As Object

    Public Sub New(ByVal name As String, ByVal value As Object)
        m_strName = name
        m_objValue = value
    End Sub

    ''' <summary>The text shown.</summary>
    Public ReadOnly Property Name() As String
        Get
            Return m_strName
        End Get
    End Property

    ''' <summary>The value the item stands for.</summary>
    Public ReadOnly Property Value() As Object
        Get
            Return m_objValue
        End Get
    End Property

    ''' <summary>
    ''' The index of the combo box item whose Value equals value (an enum value counts as its
    ''' number), or -1; with isSelect the item found is selected.
    ''' </summary>
    Public Shared Function FindValueIndex(ByVal comboBox As ComboBox, ByVal value As Object, ByVal isSelect As Boolean) As Integer
        If TypeOf value Is [Enum] Then
            value = Convert.ToInt32(value)
        End If
        For index As Integer = 0 To comboBox.Items.Count - 1
            Dim item As ComboBoxData = TryCast(comboBox.Items(index), ComboBoxData)
            If item IsNot Nothing AndAlso Object.Equals(item.Value, value) Then
                If isSelect Then
                    comboBox.SelectedIndex = index
                End If
                Return index
            End If
        Next
        Return -1
    End Function

End Class
