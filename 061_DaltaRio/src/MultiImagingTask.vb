''' <summary>
''' Plain Item that MultiImagingBlock finds by type to place and link as a parallel column.
''' </summary>
Friend Class MultiImagingTask
  Inherits Item

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
  End Sub

End Class
