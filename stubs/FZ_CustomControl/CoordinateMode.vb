' Stand-in for the controller SDK's control library (FZ_CustomControl): enum CoordinateMode, with every member spelling the parts use.
Public Enum CoordinateMode
    Normal = 0
End Enum
