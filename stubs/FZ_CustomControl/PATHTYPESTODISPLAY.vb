' Stand-in for the controller SDK's control library (FZ_CustomControl): enum PATHTYPESTODISPLAY (080's FileDialog setting), with every member spelling the parts use.
Public Enum PATHTYPESTODISPLAY
    ONLY_PATH = 1
End Enum
