' Stand-in for the SDK's FunctionBrowse.VariableInfo: a macro variable (or a constant a ValuePanel holds), written by its name.
Public Class VariableInfo
    Implements IValueInfo

    Public Sub New(ByVal type As ValueType, ByVal name As String)
        Me.Type = type
        Me.Name = name
    End Sub

    Public Property Type As ValueType Implements IValueInfo.Type
    Public Property Name As String Implements IValueInfo.Name

    Public Overloads Function ToString(ByVal destType As ValueType) As String Implements IValueInfo.ToString
        Return Name
    End Function

    Public Overrides Function ToString() As String
        Return Name
    End Function
End Class
