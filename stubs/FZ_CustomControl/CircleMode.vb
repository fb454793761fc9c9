' Stand-in for the controller SDK's control library (FZ_CustomControl): enum CircleMode, with every member spelling the parts use.
Public Enum CircleMode
    CM_CIRCLE = 0
    CM_NORMAL = 1
    Counter_Clockwise = 2
    ELLIPSE = 3
    RECTANGLE = 4
End Enum
