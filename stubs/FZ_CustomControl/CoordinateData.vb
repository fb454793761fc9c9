' Stand-in for the controller SDK's control library (FZ_CustomControl): enum CoordinateData, with every member spelling the parts use.
Public Enum CoordinateData
    bNUM_O = 0
End Enum
