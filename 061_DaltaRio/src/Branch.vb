''' <summary>
''' Branch unit: besides its normal link it jumps to the units its parameters name. The names of
''' those parameters per item ident come from the controller's BranchInfo.ini, the section named
''' after the ident; SceneItem calls SetBranchConnection once every item exists.
''' </summary>
Friend Class Branch
  Inherits Item

  Private Const BRANCHINFO_FILE As String = "BranchInfo.ini"

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
  End Sub

  Public Sub SetBranchConnection()
    Dim keyList As New ArrayList
    Dim valueList As New ArrayList
    Dim valueCount As Integer = 0
    FZ_CustomControl.SharedClass.GetProfileData(FZ_FormBase.FZ_FormBase.GetCoreRAPath() & BRANCHINFO_FILE, ItemIdent, _
                                                keyList, valueList, valueCount)
    For index As Integer = 0 To valueCount - 1
      Dim destUnitNo As Double
      If FZ_FormBase.FZ_FormBase.GetUnitData(UnitNo, valueList(index).ToString(), destUnitNo) = 0 Then
        SetConnection(GetTreeItemByUnitNo(CInt(destUnitNo)), ConnectionType.GotoBranch)
      End If
    Next
  End Sub

End Class
