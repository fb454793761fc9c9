' Builds a VariableAssignForm for the given assigned variable and scope filter, which defaults to
' "*", and returns it typed as IVariableAssign.
Namespace Control
''' <summary>
''' 変数設定フォーム生成ファクトリ
''' </summary>
Public Class VariableFormFactory

    ''' <summary>
    ''' 代入用設定フォーム生成
    ''' </summary>
    Public Shared Function CreateVariableAssignForm(ByVal assignedVariable As String, Optional ByVal scopeFilter As String = "*") As IVariableAssign
        Dim form As New VariableAssignForm(assignedVariable, scopeFilter)
        Return form
    End Function

End Class
End Namespace
