Namespace Control
''' <summary>
''' Bottom panel of a sizable dialog: holds its buttons and draws the size grip in its lower right corner.
''' </summary>
Public Class DrawGipPanel
    Inherits System.Windows.Forms.Panel

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Dim grip As Integer = System.Windows.Forms.SystemInformation.VerticalScrollBarWidth
        System.Windows.Forms.ControlPaint.DrawSizeGrip(e.Graphics, Me.BackColor, Me.ClientSize.Width - grip, Me.ClientSize.Height - grip, grip, grip)
    End Sub

    Protected Overrides Sub OnResize(ByVal eventargs As System.EventArgs)
        MyBase.OnResize(eventargs)
        Me.Invalidate()
    End Sub
End Class
End Namespace
