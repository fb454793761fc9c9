''' <summary>
''' Else branch of an If block; IfBlock places and links it by type.
''' </summary>
Friend Class IfElse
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
