' Stand-in for the controller SDK's control library (FZ_CustomControl): enum UnitCategory, with every member spelling the parts use.
Public Enum UnitCategory
    None = 0
End Enum
