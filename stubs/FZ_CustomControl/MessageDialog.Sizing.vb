' Stand-in for the controller SDK's control library (FZ_CustomControl): the message box sized to its message and buttons when shown (Mono gives an auto-sized form 1 pixel of width).
Partial Public Class MessageDialog
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Dim buttonsWidth As Integer = 0
        Dim buttonsHeight As Integer = 0
        For Each b As Control In pnlButtons.Controls
            buttonsWidth += b.Width + b.Margin.Horizontal
            buttonsHeight = Math.Max(buttonsHeight, b.Height + b.Margin.Vertical)
        Next
        Me.AutoSize = False
        Me.ClientSize = New Size(Math.Max(lblMessage.PreferredSize.Width, buttonsWidth + 12), lblMessage.PreferredSize.Height + buttonsHeight)
    End Sub
End Class
