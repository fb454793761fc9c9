''' <summary>
''' Forwards every variable operation for the "SC" scope to the FZ_FormBase scene-data calls. Add,
''' delete and set-comment send a fixed command key through SetSceneData with a colon-joined
''' argument string. The four list queries read through GetSceneData with their own list keys.
''' GetValue and SetValue pass the caller's data text straight through as the key. The class keeps
''' no state, so Variable.GetContextAPI can create a new instance for each lookup, and each method
''' hands back the FZ_FormBase status unchanged; Variable.Value treats any non-zero status as a
''' failed read.
''' </summary>
Public Class SceneVariableAPI
    Implements IVariableAPI

    ''' <summary>変数を追加する</summary>
    Public Function AddVariable(ByVal name As String, ByVal comment As String, ByVal initialValue As String) As Integer Implements IVariableAPI.AddVariable
        ' The three fields are joined with colons in a fixed order: name A, comment c and initial
        ' value 0 give the argument "A:c:0".
        Return FZ_FormBase.FZ_FormBase.SetSceneData("setVariable", _
                                                    name & ":" & _
                                                    comment & ":" & _
                                                    initialValue)
    End Function

    ''' <summary>変数一覧の取得に必要なバッファ長を求める</summary>
    Public Function GetRequiredListSize(ByVal name As String, ByVal comment As String, ByVal initialValue As String) As Integer Implements IVariableAPI.GetRequiredListSize
        ' Nothing is sent to the scene here; the length is only computed, as one leading semicolon
        ' plus name:comment:initialValue. Name A, comment c and value 0 give ";A:c:0", which is 6.
        Return (";" & _
                name & ":" & _
                comment & ":" & _
                initialValue).Length
    End Function

    ''' <summary>変数一覧を取得する</summary>
    Public Function GetVarListString(ByRef varlist As String) As Integer Implements IVariableAPI.GetVarListString
        ' GetVarListStringEx, GetReadOnlyVarListString and GetReadWriteVarListString differ from
        ' this only in the key passed to GetSceneData.
        Return FZ_FormBase.FZ_FormBase.GetSceneData("variableList", varlist)
    End Function

    ''' <summary>変数一覧を取得する</summary>
    Public Function GetVarListStringEx(ByRef varlist As String) As Integer Implements IVariableAPI.GetVarListStringEx
        Return FZ_FormBase.FZ_FormBase.GetSceneData("variableListEx", varlist)
    End Function

    ''' <summary>読み取り専用の変数一覧を取得する</summary>
    Public Function GetReadOnlyVarListString(ByRef varlist As String) As Integer Implements IVariableAPI.GetReadOnlyVarListString
        Return FZ_FormBase.FZ_FormBase.GetSceneData("variableListRO", varlist)
    End Function

    ''' <summary>読み書き可能な変数一覧を取得する</summary>
    Public Function GetReadWriteVarListString(ByRef varlist As String) As Integer Implements IVariableAPI.GetReadWriteVarListString
        Return FZ_FormBase.FZ_FormBase.GetSceneData("variableListRW", varlist)
    End Function

    ''' <summary>変数を削除する</summary>
    Public Function RemoveVariable(ByVal name As String) As Integer Implements IVariableAPI.RemoveVariable
        Return FZ_FormBase.FZ_FormBase.SetSceneData("deleteVariable", name)
    End Function

    ''' <summary>変数スコープ識別子</summary>
    Public ReadOnly Property ScopeIdent() As String Implements IVariableAPI.ScopeIdent
        Get
            Return ScopeString
        End Get
    End Property

    ''' <summary>スコープ識別子</summary>
    Public Shared ReadOnly Property ScopeString() As String
        Get
            Return "SC"
        End Get
    End Property

    ''' <summary>変数の値を取得する</summary>
    Public Function GetValue(ByVal name As String, ByRef value As String) As Integer Implements IVariableAPI.GetValue
        ' No command key is used: the variable's data text, as built by Variable.DataText, is
        ' itself the scene-data key.
        Return FZ_FormBase.FZ_FormBase.GetSceneData(name, value)
    End Function

    ''' <summary>変数に値を設定する</summary>
    Public Function SetValue(ByVal name As String, ByVal value As String) As Integer Implements IVariableAPI.SetValue
        Return FZ_FormBase.FZ_FormBase.SetSceneData(name, value)
    End Function

    ''' <summary>変数にコメントを設定する</summary>
    Public Function SetVariableComment(ByVal name As String, ByVal comment As String) As Integer Implements IVariableAPI.SetVariableComment
        ' SetVariableComment sends two colon-joined fields, so name A with comment c gives "A:c".
        Return FZ_FormBase.FZ_FormBase.SetSceneData("setVariableComment", name & ":" & comment)
    End Function
End Class
