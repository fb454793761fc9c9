' Stand-in for the controller SDK's FZ_PanDASupport.EnuLayout: the kinds of operation screen layout stored as system data PanDA/Layout<n>_Type (071); the numbers are this stand-in's.
Public Enum EnuLayout
    ANABA100_Standard
    ANABA100TypeEx
    ANABA200_AC100
End Enum
