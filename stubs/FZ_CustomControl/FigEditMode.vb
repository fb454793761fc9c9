' Stand-in for the controller SDK's control library (FZ_CustomControl): enum FigEditMode, with every member spelling the parts use.
Public Enum FigEditMode
    Created = 0
    Edit = 1
    Editing = 2
    [FigEditMode] = 3
    Test = 4
    Use = 5
    View = 6
    DrawMode = 7
    DrawingMode = 8
    EditMode = 9
    INPUT = 10
    MODE_EDIT = 11
    MODE_ENABLE = 12
    Modify = 13
    None = 14
    NORMAL = 15
    NotUsed = 16
    Ready = 17
    Record = 18
    Setting = 19
    [Static] = 20
    model_Fix = 21
End Enum
