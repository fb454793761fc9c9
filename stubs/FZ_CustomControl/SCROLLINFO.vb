' Stand-in for the controller SDK's control library (FZ_CustomControl): the scroll information structure of a text box.
Public Structure SCROLLINFO
    Public cbSize As UInteger
    Public fMask As UInteger
    Public nMin As Integer
    Public nMax As Integer
    Public nPage As UInteger
    Public nPos As Integer
    Public nTrackPos As Integer
End Structure
