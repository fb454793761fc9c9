' Stand-in for the SDK's ProcItemDialog.Nodialog: a parameter that has no setting dialog.
Partial Public Class Nodialog
    Implements IProcItemDialog

    Private m_title As String = ""

    Public Property Title() As String Implements IProcItemDialog.Title
        Get
            Return m_title
        End Get
        Set(ByVal value As String)
            m_title = value
        End Set
    End Property

    Public Function ShowSettingDialog(ByVal owner As Object) As DialogResult Implements IProcItemDialog.ShowSettingDialog
        Return DialogResult.None
    End Function
End Class
