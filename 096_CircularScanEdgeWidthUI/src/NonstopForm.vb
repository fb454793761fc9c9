''' <summary>
''' Dialog that shows the latest measured edge widths and lost-point count as read-only text, and
''' lets the user edit the lower and upper judgement limits for each. On load it fills the labels
''' and limit controls from the unit data store. OK writes all eight limits back under the same keys
''' and closes; Cancel closes without writing anything. The OK and Cancel buttons move onto
''' whichever tab is selected.
''' </summary>
Public Class NonstopForm

    Private Sub NonstopForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.tabMenu0.Text = GetText("JudgementPara")

        Me.btnCancel.Text = GetText("Cancel")
        Me.btnOK.Text = GetText("OK")

        Me.tsbNonstop.TabControl = Me.tcNonstop
        Call SetMeasureData()
        Call SetJudgeData()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Limits are stored before DialogResult is set, so a caller that sees OK can read the
        ' updated values at once.
        Call ChangeJudgeData()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tcNonstop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNonstop.SelectedIndexChanged

        ' SelectedIndex is -1 when no tab is selected, so the guard avoids indexing an empty
        ' selection.
        Dim P As Integer = Me.tcNonstop.SelectedIndex
        If P >= 0 Then
            ' Adding a control to a new parent removes it from its old one, so the single pair of
            ' buttons follows the active tab instead of being duplicated.
            Me.tcNonstop.TabPages(P).Controls.Add(Me.btnOK)
            Me.tcNonstop.TabPages(P).Controls.Add(Me.btnCancel)
        End If
    End Sub

    Private Sub SetMeasureData()
        ' Widths show four decimals; the lost-point count shows none, so 3.7 displays as 4.
        Me.lblMinWidth.Text = Format(get_UnitDataN("MINW"), "0.0000")
        Me.lblMaxWidth.Text = Format(get_UnitDataN("MAXW"), "0.0000")
        Me.lblAveWidth.Text = Format(get_UnitDataN("AVEW"), "0.0000")
        Me.lblMeasLostPoint.Text = Format(get_UnitDataN("LOST"), "0")
    End Sub

    Private Sub SetJudgeData()
        ' These keys must match those in ChangeJudgeData, or edits would be saved under a
        ' different entry than the one shown.
        Me.limMaxWidth.LowValue = get_UnitDataN("lower_max_width")
        Me.limMaxWidth.UppValue = get_UnitDataN("upper_max_width")
        Me.limMinWidth.LowValue = get_UnitDataN("lower_min_width")
        Me.limMinWidth.UppValue = get_UnitDataN("upper_min_width")

        Me.limAveWidth.LowValue = get_UnitDataN("lower_ave_width")
        Me.limAveWidth.UppValue = get_UnitDataN("upper_ave_width")

        Me.limLostPoint.LowValue = get_UnitDataN("lowerLostPoint")
        Me.limLostPoint.UppValue = get_UnitDataN("upperLostPoint")
    End Sub

    Private Sub ChangeJudgeData()
        ' All eight bounds are written back, whether or not the user changed them.
        Call set_UnitDataN("lower_max_width", Me.limMaxWidth.LowValue)
        Call set_UnitDataN("upper_max_width", Me.limMaxWidth.UppValue)
        Call set_UnitDataN("lower_min_width", Me.limMinWidth.LowValue)
        Call set_UnitDataN("upper_min_width", Me.limMinWidth.UppValue)

        Call set_UnitDataN("lower_ave_width", Me.limAveWidth.LowValue)
        Call set_UnitDataN("upper_ave_width", Me.limAveWidth.UppValue)

        Call set_UnitDataN("lowerLostPoint", Me.limLostPoint.LowValue)
        Call set_UnitDataN("upperLostPoint", Me.limLostPoint.UppValue)
    End Sub

End Class
