''' <summary>
''' Kind of an edge of the flow diagram; DiagramContainer picks the pen and the route from it.
''' </summary>
Friend Enum ConnectionType
    Normal
    Branch
    Parallel
    Break
    GotoBranch
    BranchExtend
End Enum
