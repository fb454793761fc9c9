''' <summary>
''' Folder of units: the units inside are indented and the folder end stays in its column, as
''' Item lays out any block. A folder has no settings of its own.
''' </summary>
Friend Class Folder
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
