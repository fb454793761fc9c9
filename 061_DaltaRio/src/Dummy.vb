''' <summary>
''' The empty slot after the last unit. SceneItem stops reading the flow at it, and a unit dropped
''' on it is appended, so it stands for the unit number one past the last unit.
''' </summary>
Friend Class Dummy
  Inherits Item

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
    If flowItem Is Nothing Then m_unitNo = FZ_FormBase.FZ_FormBase.GetUnitCount()
  End Sub

  Public Shared Function GetIdent() As String
    Return "Dummy"
  End Function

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
