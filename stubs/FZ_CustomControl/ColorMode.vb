' Stand-in for the controller SDK's control library (FZ_CustomControl): enum ColorMode, with every member spelling the parts use.
Public Enum ColorMode
    ColorHSV = 0
    Discrete_value_mode = 1
    Get_7Point = 2
    HSV = 3
End Enum
