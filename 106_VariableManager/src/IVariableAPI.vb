''' <summary>
''' Contract for a variable store that lists variables as text, adds and removes them, and reads or
''' writes their values and comments as strings; every member except ScopeIdent returns an Integer.
''' </summary>
Public Interface IVariableAPI
    ''' <summary>
    ''' The list text comes back through the ByRef argument, not through the return value.
    ''' </summary>
    Function GetVarListString(ByRef varlist As String) As Integer
    Function GetVarListStringEx(ByRef varlist As String) As Integer
    Function GetReadOnlyVarListString(ByRef varlist As String) As Integer
    Function GetReadWriteVarListString(ByRef varlist As String) As Integer

    Function GetRequiredListSize( _
    ByVal name As String, _
    ByVal comment As String, _
    ByVal initialValue As String) As Integer

    Function AddVariable( _
    ByVal name As String, _
    ByVal comment As String, _
    ByVal initialValue As String) As Integer

    Function RemoveVariable(ByVal name As String) As Integer

    Function GetValue(ByVal name As String, ByRef value As String) As Integer
    Function SetValue(ByVal name As String, ByVal value As String) As Integer

    Function SetVariableComment(ByVal name As String, ByVal comment As String) As Integer

    ReadOnly Property ScopeIdent() As String
End Interface
