' Contract: hold an assigned variable name, show against an owner, dispose.
Imports System.Windows.Forms
Namespace Control
Public Interface IVariableAssign
    Property AssignedVariable() As String
    Function ShowDialog(ByVal owner As Object) As Integer
    Sub Dispose()
End Interface
End Namespace
