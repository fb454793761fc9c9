' Stand-in for the controller SDK's control library (FZ_CustomControl): enum TextAlign, with every member spelling the parts use.
Public Enum TextAlign
    LEFT = 0
End Enum
