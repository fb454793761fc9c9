''' <summary>
''' Declares the FZ-VBSupport.dll calls that register and unregister a window for an event kind. It
''' also pairs each window message number with an event kind number. The event components hook their
''' WM_ value on the form and register the form handle under the matching EVENT_ value. Serial
''' commands arrive as the standard WM_COPYDATA (&amp;H4A), and the rest are WM_USER offsets; for
''' example, WM_MEASUREPROC is &amp;H400 + 2 = &amp;H402.
''' </summary>
Public Module SharedData

	Public Declare Unicode Function AddEventWindow Lib "FZ-VBSupport.dll" (ByVal eventKind As Integer, ByVal handle As IntPtr) As Integer
	Public Declare Unicode Function RemoveEventWindow Lib "FZ-VBSupport.dll" (ByVal eventKind As Integer, ByVal handle As IntPtr) As Integer

	Public Const WM_COPYDATA As Integer = &H4A
	Public Const WM_USER As Integer = &H400
	Public Const WM_MEASUREINIT As Integer = WM_USER + &H1
	Public Const WM_MEASUREPROC As Integer = WM_USER + &H2
	Public Const WM_MEASUREOUT As Integer = WM_USER + &H3
	Public Const WM_MEASUREDISP As Integer = WM_USER + &H4
	Public Const WM_SCENECHANGE As Integer = WM_USER + &H5
	Public Const WM_ERRORPROC As Integer = WM_USER + &H6
	Public Const WM_SERIALCOMMAND As Integer = WM_COPYDATA
	Public Const WM_PARALLELCOMMAND As Integer = WM_USER + &H8
	Public Const WM_OPTIONEVENT As Integer = WM_USER + &H9

	Public Const EVENT_MEASUREINIT As Integer = 0
	Public Const EVENT_MEASUREPROC As Integer = 1
	Public Const EVENT_MEASUREOUT As Integer = 2
	Public Const EVENT_MEASUREDISP As Integer = 3
	Public Const EVENT_SCENECHANGE As Integer = 4
	Public Const EVENT_ERRORPROC As Integer = 5
	Public Const EVENT_SERIALCOMMAND As Integer = 6
	Public Const EVENT_PARALLELCOMMAND As Integer = 7
	Public Const EVENT_OPTIONEVENT As Integer = 8

End Module
