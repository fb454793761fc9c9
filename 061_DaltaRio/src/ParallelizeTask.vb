''' <summary>
''' Plain Item that ParallelizeBlock finds by type to place and link as a parallel column.
''' </summary>
Friend Class ParallelizeTask
  Inherits Item

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
  End Sub

End Class
