' Stand-in for the controller SDK's control library (FZ_CustomControl): the text box in which the number controls take a typed number.
Friend Class NumberEdit
    Inherits TextBox

    ''' <summary>Raised when the user has typed a number and left the box or pressed Enter.</summary>
    Public Event Committed(ByVal value As Double)

    Private _shown As String = ""

    ''' <summary>Shows a number without raising Committed.</summary>
    Public Sub ShowNumber(ByVal value As Double, ByVal digits As Integer)
        _shown = FormatNumber(value, digits)
        Me.Text = _shown
    End Sub

    Private Sub Commit()
        If Me.Text = _shown Then Return
        Dim d As Double
        If TryParseNumber(Me.Text, d) Then
            RaiseEvent Committed(d)
        Else
            Me.Text = _shown
        End If
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.Enter Then
            Commit()
            e.Handled = True
        End If
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        Commit()
        MyBase.OnLeave(e)
    End Sub
End Class
