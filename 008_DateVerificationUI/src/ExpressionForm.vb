''' <summary>
''' The editor of the string expression that btnExpress opens.
''' It works on the unit and the texts of the form that opens it. The caller puts the expression into
''' txtString and takes it back on OK; OK also stores it as the unit's "stringExpress", from which the
''' controller builds the target string.
''' </summary>
Public Class ExpressionForm
    Inherits ProcItemForm.ProcItemForm

    Friend WithEvents txtString As FZ_CustomControl.TextBoxEx
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton

    Public Sub New(ByVal owner As NormalForm)
        Me.Owner = owner
        Me.unitNo = owner.unitNo
        Me.textHandle = owner.textHandle
        Me.StartPosition = FormStartPosition.CenterParent
        txtString = New FZ_CustomControl.TextBoxEx With {.Name = "txtString", .Location = New Point(12, 12), .Size = New Size(360, 20)}
        btnOK = New FZ_CustomControl.ImageButton With {.Name = "btnOK", .Location = New Point(206, 44), .Size = New Size(80, 28), .TextIdent = "OK"}
        btnCancel = New FZ_CustomControl.ImageButton With {.Name = "btnCancel", .Location = New Point(292, 44), .Size = New Size(80, 28), .TextIdent = "Cancel"}
        Me.Controls.AddRange(New Control() {txtString, btnOK, btnCancel})
        Me.ClientSize = New Size(384, 84)
        Me.Text = owner.Text
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        UnitDataS("stringExpress") = txtString.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
