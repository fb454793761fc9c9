''' <summary>
''' The End unit, which ends the measurement flow.
''' </summary>
Friend Class FlowEnd
  Inherits Item

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
  End Sub

End Class
