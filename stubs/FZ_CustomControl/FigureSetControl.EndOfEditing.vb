' Stand-in for the controller SDK's control library (FZ_CustomControl): FigureSetControl's end of editing: while a figure is edited a button
' shows, and the user's click ends the editing (ModeChanged back to rest), setting a polygon drawn by clicks.
Partial Public Class FigureSetControl
    Private WithEvents btnEndEdit As Button = NewEndEditButton()

    Private Function NewEndEditButton() As Button
        Dim b As New Button()
        b.Text = "OK"
        b.Dock = DockStyle.Bottom
        b.Height = 32
        b.Visible = False
        Me.Controls.Add(b)
        Return b
    End Function

    Private Sub Me_ModeChanged(ByVal sender As Object, ByVal e As FigEditModeEventArgs) Handles Me.ModeChanged
        btnEndEdit.Visible = _editing
    End Sub

    Private Sub btnEndEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEndEdit.Click
        If _drawing IsNot Nothing AndAlso HasSize(_drawing) Then
            AddFigure(_drawing)
        ElseIf _editing Then
            SwitchEditMode()
        End If
    End Sub
End Class
