' Stand-in for the controller SDK's control library (FZ_CustomControl): LabelEx.TransparentBackground: the colour of the control it sits on shows through (030's input lamps turn red behind their labels).
Partial Public Class LabelEx
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        If TransparentBackground AndAlso Parent IsNot Nothing Then
            Using brush As New SolidBrush(Parent.BackColor)
                e.Graphics.FillRectangle(brush, ClientRectangle)
            End Using
        Else
            MyBase.OnPaintBackground(e)
        End If
    End Sub
End Class
