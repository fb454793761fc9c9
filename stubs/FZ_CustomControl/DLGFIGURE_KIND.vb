' Stand-in for the controller SDK's control library (FZ_CustomControl): enum DLGFIGURE_KIND, with every member spelling the parts use.
Public Enum DLGFIGURE_KIND
    FD_RECTANGLE = 0
End Enum
