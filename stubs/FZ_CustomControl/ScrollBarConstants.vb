' Stand-in for the controller SDK's control library (FZ_CustomControl): which scroll bar TextBoxEx.GetScrollInfo reads.
Public Enum ScrollBarConstants
    SB_HORZ = 0
    SB_VERT = 1
End Enum
