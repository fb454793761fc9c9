' Stand-in for the controller SDK's control library (FZ_CustomControl): ComboBoxEx items written "##<textIdent>" by the designers.
Partial Public Class ComboBoxEx
    ''' <summary>Shows an item written "##ident" as the form's text of that ident.</summary>
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        Dim keep As Integer = Me.SelectedIndex
        Updating += 1
        Try
            For i As Integer = 0 To Me.Items.Count - 1
                Dim s As String = TryCast(Me.Items(i), String)
                If s Is Nothing OrElse Not s.StartsWith("##") Then Continue For
                Dim t As String = FormText(Me, s.Substring(2))
                If t IsNot Nothing Then Me.Items(i) = t
            Next
            If keep < Me.Items.Count Then Me.SelectedIndex = keep
        Finally
            Updating -= 1
        End Try
    End Sub
End Class
