''' <summary>
''' Tool strip text box that takes the width the other items of its strip leave free.
''' </summary>
Public Class ToolStripSpringTextBox
    Inherits ToolStripTextBox

    Public Overrides Function GetPreferredSize(ByVal constrainingSize As Size) As Size
        If Me.Owner Is Nothing OrElse Me.IsOnOverflow Then Return MyBase.GetPreferredSize(constrainingSize)
        Dim width As Integer = Me.Owner.DisplayRectangle.Width - Me.Margin.Horizontal
        For Each item As ToolStripItem In Me.Owner.Items
            If item IsNot Me AndAlso item.Available Then width -= item.Width + item.Margin.Horizontal
        Next
        Dim size As Size = MyBase.GetPreferredSize(constrainingSize)
        size.Width = Math.Max(width, size.Width)
        Return size
    End Function

End Class
