''' <summary>
''' Flow item that closes a select block; it can be neither moved nor configured, and SelectBlock
''' places it below the lowest child.
''' </summary>
Friend Class SelectEnd
    Inherits Item
    Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
        MyBase.New(flowItem)
    End Sub

    Public Overrides ReadOnly Property CanMove() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property CanSetting() As Boolean
        Get
            Return False
        End Get
    End Property
End Class
