''' <summary>
''' Branch unit whose jump targets Branch reads from its parameters.
''' </summary>
Friend Class SwitchBranch
  Inherits Branch

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
  End Sub

End Class
