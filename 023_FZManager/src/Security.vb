' Gates screen changes and functions by name through the shared access check: a zero result opens
' a login dialog for that name, and only Cancel there denies access.
Imports FZ_CustomControl

Public Class Security
    ''' <summary>
    ''' 画面遷移の権限をチェックします。
    ''' </summary>
    ''' <param name="layoutName">画面名</param>
    ''' <returns>TRUE:アクセス可 / FALSE:アクセス不可</returns>
    Public Shared Function CheckAccessLayout(ByVal layoutName As String) As Boolean
        If FZ_FormBase.FZ_FormBase.CheckAccessControl(layoutName) = 0 Then
            Dim dlgRet As DialogResult = LoginDialog.Show(layoutName)
            If dlgRet = DialogResult.Cancel Then Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 機能の権限をチェックします。
    ''' </summary>
    ''' <param name="functionName">機能名</param>
    ''' <returns>TRUE:アクセス可 / FALSE:アクセス不可</returns>
    Public Shared Function CheckAccessFunction(ByVal functionName As String) As Boolean
        ' Same flow as CheckAccessLayout: any dialog result other than Cancel grants access.
        If FZ_FormBase.FZ_FormBase.CheckAccessControl(functionName) = 0 Then
            Dim dlgRet As DialogResult = LoginDialog.Show(functionName)
            If dlgRet = DialogResult.Cancel Then Return False
        End If
        Return True
    End Function

End Class
