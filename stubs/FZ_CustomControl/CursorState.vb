' Stand-in for the controller SDK's control library (FZ_CustomControl): enum CursorState, with every member spelling the parts use.
Public Enum CursorState
    ARROW = 0
    BasicFigure = 1
    CROSSLINE = 2
    CS_NORMAL = 3
    CS_NULL = 4
    CTL_STATE_UNKOWN = 5
    Create = 6
    [Default] = 7
    DefaultCursor = 8
    DefaultState = 9
    DragCursor = 10
    HAND = 11
    NONE = 12
    NORMAL = 13
    NULLOrMOVE = 14
    ObjectArea = 15
    Rectangle = 16
    Resize = 17
    [Select] = 18
    SelectState = 19
    SetupFill = 20
    Zoom = 21
    おまかせ = 22
    Cross = 23
    Move = 24
End Enum
