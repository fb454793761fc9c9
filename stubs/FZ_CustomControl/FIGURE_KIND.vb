' Stand-in for the controller SDK's control library (FZ_CustomControl): enum FIGURE_KIND, with every member spelling the parts use.
Public Enum FIGURE_KIND
    KIND_NONE = 0
End Enum
