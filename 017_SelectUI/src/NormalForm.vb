''' <summary>
''' Dialog form where OK and Cancel set the matching DialogResult and then close, and whose captions
''' come from key lookups at load.
''' </summary>
Public Class NormalForm

    Private Sub NormalForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitControl()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub InitControl()
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")

        lblExpression.Text = GetText("lblExpression")
        ' Copies the label's looked-up text, so it must follow the label assignment.
        CalcBox.Caption = lblExpression.Text
    End Sub
End Class
