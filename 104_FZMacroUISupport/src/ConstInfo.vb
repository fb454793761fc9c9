''' <summary>
''' Wraps a constant name as an IValueInfo that carries only that name; its Type stays
''' ValueType.None and both ToString overloads return the name.
''' </summary>
Public Class ConstInfo
    Implements IValueInfo

    Private _name As String
    Private _type As ValueType = ValueType.None


    Public Sub New(ByVal name As String)
        Me._name = name
        _type = ValueType.None
    End Sub

    ''' <summary>
    ''' The setter discards its value, so Type is None for every instance.
    ''' </summary>
    Property Type As ValueType Implements IValueInfo.Type
        Get
            Return _type
        End Get
        Set(ByVal value As ValueType)
            ' Do nothing
        End Set
    End Property

    Property Name As String Implements IValueInfo.Name
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            Me._name = value
        End Set
    End Property


    Public Overrides Function ToString() As String
        Return _name
    End Function

    ''' <summary>
    ''' destType is ignored.
    ''' </summary>
    Public Overloads Function ToString(ByVal destType As ValueType) As String Implements IValueInfo.ToString
        Return Me.ToString()
    End Function

End Class
