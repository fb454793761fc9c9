' Stand-in for the SDK's ProcItemDialog.ComboBoxDialog: picks a unit data value from a list; each value shows a text of the unit's item text data.
Partial Public Class ComboBoxDialog
    Inherits Form
    Implements IProcItemDialog

    Private m_unitNo As Integer
    Private m_ident As String
    Private m_values As String()
    Friend WithEvents cmbValue As New ComboBox
    Friend WithEvents btnOk As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New(ByVal unitNo As Integer, ByVal ident As String, ByVal values As String(), ByVal textIdents As String())
        m_unitNo = unitNo
        m_ident = ident
        m_values = values
        FormBorderStyle = FormBorderStyle.FixedDialog
        ClientSize = New Size(280, 80)
        StartPosition = FormStartPosition.CenterParent
        cmbValue.DropDownStyle = ComboBoxStyle.DropDownList
        cmbValue.SetBounds(8, 8, 264, 24)
        Dim handle As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData(FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo), 0)
        For i As Integer = 0 To values.Length - 1
            cmbValue.Items.Add(FZ_FormBase.FZ_FormBase.GetText(handle, If(i < textIdents.Length, textIdents(i), "")))
        Next
        FZ_FormBase.FZ_FormBase.CloseTextData(handle)
        btnOk.SetBounds(104, 44, 80, 28)
        btnOk.Text = "OK"
        btnOk.DialogResult = DialogResult.OK
        btnCancel.SetBounds(192, 44, 80, 28)
        btnCancel.Text = "Cancel"
        btnCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {cmbValue, btnOk, btnCancel})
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
        Dim number As Double
        If Double.TryParse(value, number) Then value = CInt(number).ToString()
        cmbValue.SelectedIndex = Array.IndexOf(m_values, value)
        Dim result As DialogResult = ShowDialog(TryCast(owner, IWin32Window))
        If result = DialogResult.OK AndAlso cmbValue.SelectedIndex >= 0 Then
            If DialogFactory.WriteUnitData(m_unitNo, m_ident, m_values(cmbValue.SelectedIndex)) <> 0 Then Return DialogResult.Cancel
        End If
        Return result
    End Function
End Class
