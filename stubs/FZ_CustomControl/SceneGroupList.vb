' Stand-in for the controller SDK's control library (FZ_CustomControl): the scene groups the scene group lists show.
' The scene groups are the controller's; this library reaches them through FZ_PanDAForm (loaded by the program), by name,
' so that it needs no reference to it.
Friend Module FZ_PanDAGroups

    ''' <summary>Scene groups where FZ_PanDAForm tells no count.</summary>
    Private Const DefaultGroupCount As Integer = 32

    Private Function PanDAForm() As Type
        Return Type.GetType("FZ_PanDAForm.FZ_PanDAForm, FZ_PanDAForm", False)
    End Function

    Friend Function Count() As Integer
        Dim t As Type = PanDAForm()
        If t Is Nothing Then Return 0
        Dim m As Reflection.MethodInfo = t.GetMethod("GetSceneGroupCount", Type.EmptyTypes)
        If m IsNot Nothing Then Return CInt(m.Invoke(Nothing, Nothing))
        Return DefaultGroupCount
    End Function

    Friend Function Title(ByVal groupNo As Integer) As String
        Dim t As Type = PanDAForm()
        If t Is Nothing Then Return ""
        Dim m As Reflection.MethodInfo = t.GetMethod("GetSceneGroupTitle", New Type() {GetType(Integer)})
        If m Is Nothing Then Return ""
        Return CStr(m.Invoke(Nothing, New Object() {groupNo}))
    End Function
End Module
