''' <summary>
''' Button area panel that draws a size grip in its bottom-right 16x16 corner, where the form's
''' own grip sits.
''' </summary>
Public Class DrawGripPanel
    Inherits Panel

    Private Const SIZEGRIP_SIZE As Integer = 16

    Public Sub New()
        Me.ResizeRedraw = True
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim cs As Size = Me.ClientSize
        ControlPaint.DrawSizeGrip(e.Graphics, Me.BackColor, _
            New Rectangle(cs.Width - SIZEGRIP_SIZE, cs.Height - SIZEGRIP_SIZE, SIZEGRIP_SIZE, SIZEGRIP_SIZE))
    End Sub

End Class
