' Stand-in for the SDK's ProcItemDialog.IProcItemDialog: the setting dialog of one unit parameter.
Public Interface IProcItemDialog
    Property Title() As String
    ''' <summary>Shows the dialog over owner; OK has written the parameter's unit data.</summary>
    Function ShowSettingDialog(ByVal owner As Object) As DialogResult
End Interface
