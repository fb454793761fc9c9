' Stand-in for the SDK's value setting dialogs of ProcItemDialog: edits one unit data value of a unit as text.
Partial Public Class ValueDialog
    Inherits Form
    Implements IProcItemDialog

    Private m_unitNo As Integer
    Private m_ident As String
    Friend WithEvents txtValue As New TextBox
    Friend WithEvents btnOk As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New(ByVal unitNo As Integer, ByVal ident As String)
        m_unitNo = unitNo
        m_ident = ident
        FormBorderStyle = FormBorderStyle.FixedDialog
        ClientSize = New Size(280, 80)
        StartPosition = FormStartPosition.CenterParent
        txtValue.SetBounds(8, 8, 264, 24)
        btnOk.SetBounds(104, 44, 80, 28)
        btnOk.Text = "OK"
        btnCancel.SetBounds(192, 44, 80, 28)
        btnCancel.Text = "Cancel"
        btnCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {txtValue, btnOk, btnCancel})
        AcceptButton = btnOk
        CancelButton = btnCancel
    End Sub

    Public Property Title() As String Implements IProcItemDialog.Title
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property

    Public Function ShowSettingDialog(ByVal owner As Object) As DialogResult Implements IProcItemDialog.ShowSettingDialog
        Dim value As String = ""
        FZ_FormBase.FZ_FormBase.GetUnitData(m_unitNo, m_ident, value)
        txtValue.Text = value
        Return ShowDialog(TryCast(owner, IWin32Window))
    End Function

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        If DialogFactory.WriteUnitData(m_unitNo, m_ident, txtValue.Text) <> 0 Then Return
        DialogResult = DialogResult.OK
    End Sub
End Class
