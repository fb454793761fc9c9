' Part of the FZ_FormBase stand-in: unit data read with the unit number given as text (104's reference values keep it so).
Partial Public Class FZ_FormBase
    Public Shared Function GetUnitData(ByVal unitNo As String, ByVal dataIdent As String, ByRef data As String) As Integer
        Return GetUnitData(CInt(unitNo), dataIdent, data)
    End Function
End Class
