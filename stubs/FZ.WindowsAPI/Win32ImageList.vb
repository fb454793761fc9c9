' Stand-in for FZ.WindowsAPI.Win32ImageList (controller SDK): the comctl32 drag image calls. The drag image is drawn by Windows; here only the drag's state is kept.
Public Class Win32ImageList

    Private Shared s_dragging As Boolean = False
    Private Shared s_hotSpot As System.Drawing.Point
    Private Shared s_position As System.Drawing.Point

    Private Sub New()
    End Sub

    ''' <summary>The window the drag image is drawn over: the whole screen.</summary>
    Public Shared Function GetDesktopWindow() As IntPtr
        Return IntPtr.Zero
    End Function

    Public Shared Function ImageList_BeginDrag(ByVal himlTrack As IntPtr, ByVal iTrack As Integer, ByVal dxHotspot As Integer, ByVal dyHotspot As Integer) As Boolean
        If s_dragging Then Return False
        s_dragging = True
        s_hotSpot = New System.Drawing.Point(dxHotspot, dyHotspot)
        Return True
    End Function

    Public Shared Function ImageList_DragEnter(ByVal hwndLock As IntPtr, ByVal x As Integer, ByVal y As Integer) As Boolean
        Return ImageList_DragMove(x, y)
    End Function

    Public Shared Function ImageList_DragMove(ByVal x As Integer, ByVal y As Integer) As Boolean
        If Not s_dragging Then Return False
        s_position = New System.Drawing.Point(x - s_hotSpot.X, y - s_hotSpot.Y)
        Return True
    End Function

    Public Shared Sub ImageList_EndDrag()
        s_dragging = False
    End Sub

End Class
