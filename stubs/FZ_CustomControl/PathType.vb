' Stand-in for the controller SDK's control library (FZ_CustomControl): enum PathType, with every member spelling the parts use.
Public Enum PathType
    NA = 0
    ONLY_PATH = 1
End Enum
