' Stand-in for the controller SDK's control library (FZ_CustomControl): enum ScrollMode, with every member spelling the parts use.
Public Enum ScrollMode
    mNORMAL = 0
    SMALLBAR = 1
End Enum
