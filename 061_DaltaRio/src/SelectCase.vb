''' <summary>
''' Flow item for one branch of a select block; it overrides the block-end identifier filter to
''' return an empty string.
''' </summary>
Friend Class SelectCase
    Inherits Item
    Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
        MyBase.New(flowItem)
    End Sub

    Protected Overrides ReadOnly Property BlockEndIdentFilter() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
