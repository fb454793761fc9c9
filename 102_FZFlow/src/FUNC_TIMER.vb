'System Timer
Friend Enum FUNC_TIMER
    ''' <summary>
    ''' None = 0 is also the value an unassigned FUNC_TIMER field holds.
    ''' </summary>
    None = 0
    SelectUp = 1
    SelectDown = 2
    SearchUp = 3
    SearchDown = 4
    MoveUp = 5
    MoveDown = 6
End Enum
