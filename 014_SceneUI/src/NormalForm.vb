''' <summary>
''' Edits a scene number held in unit data: load snapshots the stored value, each change of the
''' numeric field writes straight back to unit data, Cancel rewrites the snapshot and OK keeps the
''' live value.
''' </summary>
Public Class NormalForm
    Dim _sceneNo As Integer

    Private Sub NormalForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitControl()
        ' Snapshot for Cancel, taken after InitControl sets the field's range.
        _sceneNo = UnitDataN("sceneNo")
    End Sub

    Private Sub btnRestore_Click(sender As Object, e As EventArgs) Handles btnRestore.Click
        SetUnitData("restore", 1)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Undoes live edits made by valSceneNo_ValueChanged.
        SetUnitData("sceneNo", _sceneNo)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub InitControl()
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        lblSceneNo.Text = GetText("lblSceneNo")
        btnRestore.Text = GetText("btnRestore")

        valSceneNo.DecimalDigits = 0
        valSceneNo.MinValue = -1
        ' Upper bound is the last scene index, e.g. 5 scenes give 4.
        valSceneNo.MaxValue = FZ_PanDAForm.FZ_PanDAForm.GetSceneCount() - 1
    End Sub

    Public Overrides Function UpdateTargetData() As Integer
        valSceneNo.Value = UnitDataN("sceneNo")
    End Function

    Private Sub valSceneNo_ValueChanged(sender As Object, e As EventArgs) Handles valSceneNo.ValueChanged
        UnitDataN("sceneNo") = valSceneNo.Value
    End Sub
End Class
