Imports FZ_CustomControl
Imports VariableManager
''' <summary>
''' Dialog for the value of a variable that is not an array; the value is written to the variable
''' only when OK is pressed and it parses as the variable's type.
''' </summary>
Public Class ValueSetForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
    Implements IValueSetForm

    ''' <summary>
    ''' The caller's variable is edited in place, and only by btnOk_Click.
    ''' </summary>
    Private m_variable As Variable = Nothing
    Private lblValue As New Label
    Private skbValue As New SoftKeyboard2
    Private WithEvents btnOk As New Button
    Private WithEvents btnCancel As New Button

    Public Sub New(ByVal variable As Variable)
        m_variable = variable
        Me.ClientSize = New Size(368, 112)
        Me.lblValue.SetBounds(8, 8, 352, 16)
        Me.skbValue.SetBounds(8, 32, 352, 20)
        Me.skbValue.DataType = DATATYPE.DTString
        ' Entries are limited to 4095 characters.
        Me.skbValue.MaxLength = 4095
        ' The box starts with the current value, read with the same empty key that OK writes back
        ' to.
        Me.skbValue.TextString = m_variable.Value("")
        Me.btnOk.SetBounds(192, 64, 80, 40)
        Me.btnCancel.SetBounds(280, 64, 80, 40)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {lblValue, skbValue, btnOk, btnCancel})
        ' Enter goes through btnOk_Click, so the parse check still applies, and Esc goes through
        ' Cancel.
        Me.AcceptButton = btnOk
        Me.CancelButton = btnCancel
        SetMessageText()
    End Sub

    Private Sub SetMessageText()
        ' The text data must be opened before any GetText call below.
        Me.OpenTextData("SettingComparer")
        ' The title's format text receives the variable type's display name as {0}.
        Me.Text = String.Format(Me.GetText("ValueSetTitle"), m_variable.Type.DisplayName)
        Me.lblValue.Text = Me.GetText("ArrayValueValue")
        Me.btnOk.Text = Me.GetText("MenuOK")
        Me.btnCancel.Text = Me.GetText("MenuCancel")
    End Sub

    ''' <summary>
    ''' Callers holding only IValueSetForm get the modal result through this method.
    ''' </summary>
    Public Function ShowDialog() As System.Windows.Forms.DialogResult Implements IValueSetForm.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' If the text does not parse, a warning is shown, the dialog stays open and the variable
        ' keeps its old value.
        If Not m_variable.Type.CanParse(Me.skbValue.TextString) Then
            MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
            Return
        End If
        ' The write happens only after CanParse has accepted the text.
        m_variable.Value("") = Me.skbValue.TextString
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel closes the dialog without writing, so the variable is unchanged.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
