' Stand-in for the controller SDK's control library (FZ_CustomControl): enum DrawMode, with every member spelling the parts use.
Public Enum DrawMode
    CenterImage = 0
    Centering = 1
    DrawToFit = 2
    Fill = 3
    Fit = 4
    ImageFull = 5
    Stretch = 6
End Enum
