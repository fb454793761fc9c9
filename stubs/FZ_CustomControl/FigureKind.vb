' Stand-in for the controller SDK's control library (FZ_CustomControl): enum FigureKind, with every member spelling the parts use.
Public Enum FigureKind
    Area = 0
    none = 1
    TYPE_CIRCLE = 2
End Enum
