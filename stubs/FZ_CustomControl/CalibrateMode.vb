' Stand-in for the controller SDK's control library (FZ_CustomControl): enum CalibrateMode, with every member spelling the parts use.
Public Enum CalibrateMode
    None = 0
End Enum
