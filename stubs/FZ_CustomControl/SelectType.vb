' Stand-in for the controller SDK's control library (FZ_CustomControl): the direction in which UnitFlow.TryUnitSelect looks for a selectable entry (Select and Backward look up the flow, Down and Forward down it).
Public Enum SelectType
    [Select] = 0
    Down = 1
    Forward = 2
    Backward = 3
End Enum
