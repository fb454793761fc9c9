''' <summary>
''' Reaches the variable manager (VariableManager.dll in the core RA folder), which the output parts
''' load at run time: the variable picker dialog and the current value of a variable.
''' </summary>
Public Class VariableManagerFunction

    ''' <summary>
    ''' Shows the variable picker of the variable manager at modulePath, with assignedVariable
    ''' chosen and the variables that match scopeFilter listed; on OK selectedVariable is the
    ''' variable chosen.
    ''' </summary>
    Public Shared Function ShowVariableAssignForm(ByVal modulePath As String, ByVal assignedVariable As String, ByVal scopeFilter As String, ByRef selectedVariable As String) As DialogResult
        Dim asm As Reflection.Assembly = Reflection.Assembly.LoadFrom(modulePath)
        Dim form As Object = Activator.CreateInstance(asm.GetType("VariableManager.Control.VariableAssignForm"), assignedVariable, scopeFilter)
        Using CType(form, Form)
            Dim result As DialogResult = CType(form, Form).ShowDialog()
            If result = DialogResult.OK Then
                selectedVariable = form.AssignedVariable
            End If
            Return result
        End Using
    End Function

    ''' <summary>
    ''' The current value of the variable that name names ("SC.xxx", "SY.xxx"). False, and value
    ''' left as it is, where name names no variable.
    ''' </summary>
    Public Shared Function GetVariableValue(ByVal name As String, ByRef value As String) As Boolean
        Dim modulePath As String = IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), "VariableManager.dll")
        If String.IsNullOrEmpty(name) OrElse Not IO.File.Exists(modulePath) Then
            Return False
        End If
        Dim variableType As Type = Reflection.Assembly.LoadFrom(modulePath).GetType("VariableManager.Variable")
        Dim args() As Object = {name, String.Empty}
        If CInt(variableType.GetMethod("GetValue", New Type() {GetType(String), GetType(String).MakeByRefType()}).Invoke(Nothing, args)) <> 0 Then
            Return False
        End If
        value = CStr(args(1))
        Return True
    End Function

End Class
