Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Creates the code slots lblc00-lblc99 and skc00-skc99 in pnlDetailString below the radio buttons,
    ''' five columns of twenty, and hands the edits of each keyboard to CodeChanged. LabelChange fills them.
    ''' </summary>
    Private Sub SetControls()
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        pnlDetailString.SuspendLayout()
        For no As Integer = 0 To 99
            Dim x As Integer = 10 + (no \ 20) * 158
            Dim y As Integer = 85 + (no Mod 20) * 27
            Dim lbl As New FZ_CustomControl.LabelEx With {.Name = "lblc" & no.ToString("00"), .Location = New Point(x, y + 3), .Size = New Size(30, 18)}
            Dim skc As New FZ_CustomControl.SoftKeyboard With {.Name = "skc" & no.ToString("00"), .Location = New Point(x + 30, y), .Size = New Size(124, 22)}
            Me.GetType().GetProperty(lbl.Name, flags).SetValue(Me, lbl, Nothing)
            Me.GetType().GetProperty(skc.Name, flags).SetValue(Me, skc, Nothing)
            AddHandler skc.ValueChanged, AddressOf CodeChanged
            pnlDetailString.Controls.Add(lbl)
            pnlDetailString.Controls.Add(skc)
        Next
        pnlDetailString.ResumeLayout()
    End Sub
End Class
