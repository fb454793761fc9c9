''' <summary>
''' Free block: units grouped without control flow, laid out as Item lays out any block. It has
''' no settings of its own.
''' </summary>
Friend Class FreeBlock
  Inherits Item

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
  End Sub

  Public Overrides ReadOnly Property CanSetting() As Boolean
    Get
      Return False
    End Get
  End Property

End Class
