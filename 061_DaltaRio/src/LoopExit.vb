''' <summary>
''' Plain Item that LoopBlock finds by type and relinks as a Break.
''' </summary>
Friend Class LoopExit
  Inherits Item

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
  End Sub

End Class
