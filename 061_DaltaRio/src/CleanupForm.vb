''' <summary>
''' Asks whether the assignments of deleted variables are cleared; the detail lists each unit with
''' the variable names it still refers to.
''' </summary>
Public Class CleanupForm

    Private Sub New()
    End Sub

    Public Shared Function ShowYesNoDialog(ByVal owner As IWin32Window, ByVal info As Model.VariableMissmatchInfo, ByVal message As String) As DialogResult
        Return MessageDialogEx.ShowMessageDialog(owner, message, MessageMgr.GetText("MessageInfomationTitle"), GetDetail(info), _
                                                 MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
    End Function

    Public Shared Function ShowYesNoCancelDialog(ByVal owner As IWin32Window, ByVal info As Model.VariableMissmatchInfo, ByVal message As String) As DialogResult
        Return MessageDialogEx.ShowMessageDialog(owner, message, MessageMgr.GetText("MessageInfomationTitle"), GetDetail(info), _
                                                 MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
    End Function

    ''' <summary>
    ''' One line per unit, "n. title: var1, var2".
    ''' </summary>
    Public Shared Function GetDetail(ByVal info As Model.VariableMissmatchInfo) As String
        Dim lines As New List(Of String)
        Dim units() As Integer = info.Units
        Dim names() As String = info.UnitNames
        For i As Integer = 0 To units.Length - 1
            lines.Add(names(i) & ": " & String.Join(", ", info.GetMissmatchVarList(units(i))))
        Next
        Return String.Join(vbCrLf, lines.ToArray())
    End Function

End Class
