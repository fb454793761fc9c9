' Stand-in for the controller SDK's control library (FZ_CustomControl): enum FigEditMode, with every member spelling the parts use.
' The editor raises 0 at rest and 1 while a figure is edited (FigureSetControl.SwitchEditMode); each name takes the state its
' callers read it as (the branch that starts editing: 1; the branch back at rest: 0).
Public Enum FigEditMode
    Created = 1
    Edit = 1
    Editing = 1
    [FigEditMode] = 1
    Test = 0
    Use = 1
    View = 1
    DrawMode = 1
    DrawingMode = 1
    EditMode = 0
    INPUT = 1
    MODE_EDIT = 1
    MODE_ENABLE = 0
    NUMBER = 1
    Modify = 1
    None = 0
    NORMAL = 0
    NotUsed = 1
    Ready = 1
    Record = 1
    Setting = 1
    [Static] = 1
    model_Fix = 21
End Enum
