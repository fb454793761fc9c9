' Reports whether a unit is enabled by reading its Enable entry from FZ_FormBase.GetUnitInfo,
' returning 1 unless that entry is 0.
Imports FZ_FormBase

Public Module DisableUnit2

    ''' <summary>
    ''' 無効ユニット判定
    ''' </summary>
    ''' <param name="unitNo">対象ユニット番号</param>
    ''' <returns>0：無効　1：有効</returns>
    ''' <remarks></remarks>
    Public Function GetDisableUnit(ByVal unitNo As Integer) As Integer
        ' This overload passes -1 as the scene number.
        Return GetDisableUnit(-1, unitNo)
    End Function
    Public Function GetDisableUnit(ByVal sceneNo As Integer, ByVal unitNo As Integer) As Integer

        ' Defaults to 1, so only an Enable value of exactly 0 yields 0.
        Dim disableFlag As Integer = 1

        If (FZ_FormBase.FZ_FormBase.GetUnitInfo(sceneNo, unitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.Enable) = 0) Then
            disableFlag = 0
        End If

        Return disableFlag

    End Function

End Module
