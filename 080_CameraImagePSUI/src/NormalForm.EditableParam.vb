' Decides whether a parameter item may be edited by looking for its identifier in the unit's
' semicolon-separated editableData list.
Imports CameraImageSupport.CommonDefine
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' パラメータ編集が可能な項目か確認する
    ''' </summary>
    ''' <param name="Ident">項目識別子</param>
    ''' <returns>True:編集可能 False:編集不可</returns>
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        Dim allow As String = ""

        GetUnitData(Me.unitNo, "editableData", allow)
        ' Each entry must match exactly and case-sensitively, so "A;B" allows "B" but not "b".
        If allow.Split(";"c).Contains(Ident) Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
