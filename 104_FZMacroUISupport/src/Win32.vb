Imports System.Runtime.InteropServices

''' <summary>
''' The window messages and user32 calls the RichTextEditor's window procedure uses.
''' </summary>
Friend NotInheritable Class Win32
    Public Const WM_ERASEBKGND As Integer = &H14
    Public Const WM_PAINT As Integer = &HF
    Public Const WM_HSCROLL As Integer = &H114
    Public Const WM_VSCROLL As Integer = &H115
    Public Const WM_MOUSEMOVE As Integer = &H200
    Public Const WM_LBUTTONDOWN As Integer = &H201
    Public Const WM_LBUTTONUP As Integer = &H202
    Public Const WM_MOUSEWHEEL As Integer = &H20A
    Public Const WM_PASTE As Integer = &H302
    ''' <summary>
    ''' MK_ values are bit flags tested against the wParam of mouse messages to see which buttons
    ''' are held.
    ''' </summary>
    Public Const MK_LBUTTON As Integer = &H1
    Public Const MK_RBUTTON As Integer = &H2

    ''' <summary>
    ''' Sequential layout keeps field order, so the struct matches the native PAINTSTRUCT.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Public Structure PAINTSTRUCT
        Public hdc As IntPtr
        Public fErase As Integer
        Public rcPaint As RECT
        Public fRestore As Integer
        Public fIncUpdate As Integer
        ''' <summary>
        ''' SizeConst 32 marshals the reserved bytes inline as a fixed 32-byte block, keeping the
        ''' native size.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)>
        Public rgbReserved As Byte()
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure RECT
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure

    ''' <summary>
    ''' PostMessageW queues the message and returns at once without waiting for it to be handled.
    ''' </summary>
    Public Declare Function PostMessage Lib "user32" Alias "PostMessageW" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    Public Declare Function GetMenuItemCount Lib "user32" (ByVal hMenu As IntPtr) As Integer
    ''' <summary>
    ''' Returns -1 for a position holding a submenu.
    ''' </summary>
    Public Declare Function GetMenuItemID Lib "user32" (ByVal hMenu As IntPtr, ByVal pos As Integer) As Integer
    ''' <summary>
    ''' Returns the item's previous state, or -1 if the item does not exist.
    ''' </summary>
    Public Declare Function EnableMenuItem Lib "user32" (ByVal hMenu As IntPtr, ByVal idEnableItem As Integer, ByVal enable As Integer) As Integer
End Class
