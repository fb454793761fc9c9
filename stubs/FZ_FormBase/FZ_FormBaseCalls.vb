' Part of the FZ_FormBase stand-in: the SDK's calls that callers reach namespace-qualified, as FZ_FormBase.<call> (106 VariableManager); each hands on to the FZ_FormBase class.
Public Module FZ_FormBaseCalls
    Public Function GetText(ByVal handle As IntPtr, ByVal textIdent As String) As String
        Return FZ_FormBase.GetText(handle, textIdent)
    End Function

    Public Function GetUnitData(ByVal unitNo As Integer, ByVal dataIdent As String, ByRef data As String) As Integer
        Return FZ_FormBase.GetUnitData(unitNo, dataIdent, data)
    End Function

    Public Function SetUnitData(ByVal unitNo As Integer, ByVal dataIdent As String, ByVal data As String) As Integer
        Return FZ_FormBase.SetUnitData(unitNo, dataIdent, data)
    End Function

    Public Function SetUnitData(ByVal unitNo As Integer, ByVal dataIdent As String, ByVal data As Double) As Integer
        Return FZ_FormBase.SetUnitData(unitNo, dataIdent, data)
    End Function

    Public Function GetCoreRAPath() As String
        Return FZ_FormBase.GetCoreRAPath()
    End Function

    Public Function GetUnitItemIdent(ByVal unitNo As Integer) As String
        Return FZ_FormBase.GetUnitItemIdent(unitNo)
    End Function

    Public Function GetUnitItemIdent(ByVal sceneNo As Integer, ByVal unitNo As Integer) As String
        Return FZ_FormBase.GetUnitItemIdent(sceneNo, unitNo)
    End Function

    Public Function GetUnitTitle(ByVal unitNo As Integer) As String
        Return FZ_FormBase.GetUnitTitle(unitNo)
    End Function

    Public Function GetUnitTitle(ByVal sceneNo As Integer, ByVal unitNo As Integer) As String
        Return FZ_FormBase.GetUnitTitle(sceneNo, unitNo)
    End Function
End Module
