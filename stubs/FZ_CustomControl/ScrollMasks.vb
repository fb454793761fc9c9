' Stand-in for the controller SDK's control library (FZ_CustomControl): which members of a SCROLLINFO are asked for (fMask).
Public Enum ScrollMasks As UInteger
    SIF_RANGE = &H1
    SIF_PAGE = &H2
    SIF_POS = &H4
    SIF_TRACKPOS = &H10
End Enum
