' Stand-in for the controller SDK's control library (FZ_CustomControl): enum FigEditMode, with every member spelling the parts use.
' The editor raises 0 at rest and 1 while a figure is edited (FigureSetControl.SwitchEditMode); a name whose callers read it
' as one of these two states takes that value (003 MODE_ENABLE/MODE_EDIT, 005 EditMode/DrawMode, 090 View, 105 Created).
Public Enum FigEditMode
    Created = 1
    Edit = 1
    Editing = 2
    [FigEditMode] = 3
    Test = 4
    Use = 5
    View = 1
    DrawMode = 1
    DrawingMode = 8
    EditMode = 0
    INPUT = 10
    MODE_EDIT = 1
    MODE_ENABLE = 0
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
