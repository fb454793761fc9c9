' Maps a UnitFlowItem to the Item subclass that lays it out and links it, choosing by ItemIdent
' compared in upper case, so letter case does not matter. Item's constructor calls back into this
' factory for each expanded child, so one call builds a whole subtree. Any ident not listed
' becomes a plain Item.
Imports FZ_CustomControl

Friend Class ItemFactory

  Friend Shared Function CreateItem(ByVal flowItem As UnitFlowItem) As Item
    Dim result As Item = Nothing

    ' A Dummy is what ends SceneItem's top-level loop, so a Nothing flow item stops that walk
    ' here.
    If (flowItem Is Nothing) Then
      Return New Dummy(Nothing)
    End If

    Select Case flowItem.ItemIdent.ToUpper
      Case "If".ToUpper
        result = New IfBlock(flowItem)
      Case "IfElse".ToUpper
        result = New IfElse(flowItem)
      Case "IfEnd".ToUpper
        result = New IfEnd(flowItem)

      Case "Select".ToUpper
        result = New SelectBlock(flowItem)
      Case "SelectCase".ToUpper
        result = New SelectCase(flowItem)
      Case "SelectEnd".ToUpper
        result = New SelectEnd(flowItem)

      Case "MultiImaging".ToUpper
        result = New MultiImagingBlock(flowItem)
      Case "MultiImagingTask".ToUpper
        result = New MultiImagingTask(flowItem)
      Case "MultiImagingEnd".ToUpper
        result = New MultiImagingEnd(flowItem)

      Case "Parallelize".ToUpper
        result = New ParallelizeBlock(flowItem)
      Case "ParallelizeTask".ToUpper
        result = New ParallelizeTask(flowItem)
      Case "ParallelizeEnd".ToUpper
        result = New ParallelizeEnd(flowItem)

      Case "Folder".ToUpper                   '### folder block support since 151111
        result = New Folder(flowItem)
      Case "FolderEnd".ToUpper                '### folder block support since 151111
        result = New FolderEnd(flowItem)

      Case "Loop".ToUpper
        result = New LoopBlock(flowItem)
      Case "LoopEnd".ToUpper
        result = New LoopEnd(flowItem)
      Case "LoopExit".ToUpper
        result = New LoopExit(flowItem)

      Case "Branch".ToUpper
        result = New Branch(flowItem)
      Case "SwitchBranch".ToUpper
        result = New SwitchBranch(flowItem)
      Case "InputBranch".ToUpper
        result = New InputBranch(flowItem)

      Case "End".ToUpper
        result = New FlowEnd(flowItem)

      Case "FreeBlock".ToUpper      '### free block support since 151111
        result = New FreeBlock(flowItem)
      Case "FreeBlockEnd".ToUpper   '### free block support since 151111
        result = New FreeBlockEnd(flowItem)

      Case Dummy.GetIdent.ToUpper
        result = New Dummy(flowItem)
      ' Units with no special block behaviour fall back to the base Item layout and linking.
      Case Else
        result = New Item(flowItem)
    End Select

    Return result
  End Function

End Class
