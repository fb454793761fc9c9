' Stand-in for the controller SDK's control library (FZ_CustomControl): enum DRAW_MODE, with every member spelling the parts use.
Public Enum DRAW_MODE
    NORMAL = 0
    XOR_SET = 1
End Enum
