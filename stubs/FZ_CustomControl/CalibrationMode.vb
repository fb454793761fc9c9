' Stand-in for the controller SDK's control library (FZ_CustomControl): enum CalibrationMode, with every member spelling the parts use.
Public Enum CalibrationMode
    bNRM_O = 0
End Enum
