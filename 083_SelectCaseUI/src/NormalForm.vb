' Dialog for choosing whether to specify a whole-number value: loading sets captions and the
' field's enabled state from stored data, the checkbox toggles that state, and OK or Cancel closes
' with a matching DialogResult.
Imports ProcItemForm

Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Sub NormalForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitControl()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' DialogResult is set before Close so the caller can read it once the dialog returns.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkSpecifyValue_CheckStateChanged(sender As Object, e As EventArgs) Handles chkSpecifyValue.CheckStateChanged
        ' Label and editor switch together, keeping the value editable only while the box is
        ' checked.
        Dim enableValue As Boolean = chkSpecifyValue.Checked
        lblValue.Enabled = enableValue
        valValue.Enabled = enableValue
    End Sub

    Private Sub InitControl()
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        chkSpecifyValue.Text = GetText("chkSpecifyValue")
        lblValue.Text = GetText("lblValue")

        ' Any nonzero stored flag enables the value controls; zero disables them.
        Dim enableValue As Boolean = UnitDataN("specifyValue") <> 0
        lblValue.Enabled = enableValue
        valValue.Enabled = enableValue
        ' No decimals plus the Int32 bounds limit entry to whole numbers that fit a 32-bit
        ' integer.
        valValue.DecimalDigits = 0
        valValue.MinValue = Int32.MinValue
        valValue.MaxValue = Int32.MaxValue
    End Sub

End Class
