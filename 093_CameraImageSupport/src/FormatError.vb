''' <summary>
''' Lists the additional parameter lines that do not match the required format (one line each, as
''' the caller collected them); OK closes it.
''' </summary>
Public Class FormatError
    Inherits FZ_FormBase.FZ_FormBase

    Private txtLines As New TextBox
    Private WithEvents btnOK As New FZ_CustomControl.ImageButton

    Public Sub New(ByVal form As ProcItemForm.ProcItemForm, ByVal lines As String)
        Text = form.GetText("FormatError")
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(360, 240)
        txtLines.SetBounds(10, 10, 340, 180)
        txtLines.Multiline = True
        txtLines.ReadOnly = True
        txtLines.ScrollBars = ScrollBars.Both
        txtLines.Text = lines
        btnOK.SetBounds(270, 200, 80, 30)
        btnOK.Text = form.GetText("OK")
        Controls.Add(txtLines)
        Controls.Add(btnOK)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
