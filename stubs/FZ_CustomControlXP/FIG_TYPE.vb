' Stand-in for the controller SDK's XP-style control library (FZ_CustomControlXP): its FIG_TYPE, the same numbers as FZ_CustomControl's.
Namespace FZ_CustomControl
    Public Enum FIG_TYPE
        ftNONE = 0
        NONE = 0
        UNDEFINED = 0
        ftCROSS = 1
        CROSS = 1
        ftBOX = 2
        ftLINE = 3
        ftLINEW = 4
        ftCIRCLE = 5
        ACCURATE_CIRCLE = 5
        ftCIRCLEW = 6
        ftARC = 7
        ftARCW = 8
        ftELLIPSE = 9
        ftPOLYGON = 10
        SHOW_BOX = &H100
        SHOW_CIRCLE = &H200
        SHOW_CIRCLEW = &H400
        SHOW_ELLIPSE = &H800
    End Enum
End Namespace
