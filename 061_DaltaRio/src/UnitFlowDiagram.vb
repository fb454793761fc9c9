''' <summary>
''' The diagram control of FlowDiagramView: a DiagramContainer whose drop of one unit box on
''' another is reported as ItemDragDrop.
''' </summary>
Friend Class UnitFlowDiagram
    Inherits DiagramContainer

    Public Event ItemDragDrop(ByVal fromUnitNo As Integer, ByVal toUnitNo As Integer)

    Private Sub UnitFlowDiagram_ItemDrop(ByVal fromUnitNo As Integer, ByVal toUnitNo As Integer) Handles Me.ItemDrop
        RaiseEvent ItemDragDrop(fromUnitNo, toUnitNo)
    End Sub

End Class
