''' <summary>
''' Tool bar whose icon size follows the presenter's icon style (16 or 32 px).
''' </summary>
Public Class ToolStripEx
    Inherits ToolStrip

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub SetIconImageSize(ByVal size As Size)
        Me.ImageScalingSize = size
        For Each item As ToolStripItem In Me.Items
            item.ImageScaling = ToolStripItemImageScaling.SizeToFit
        Next
        Me.PerformLayout()
    End Sub

End Class
