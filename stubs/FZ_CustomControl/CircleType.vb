' Stand-in for the controller SDK's control library (FZ_CustomControl): enum CircleType, with every member spelling the parts use.
Public Enum CircleType
    [Default] = 0
End Enum
