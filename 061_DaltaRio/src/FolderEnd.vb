''' <summary>
''' Item for a folder's end unit, built from its flow item; it can neither be moved nor have
''' settings opened.
''' </summary>
Friend Class FolderEnd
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
