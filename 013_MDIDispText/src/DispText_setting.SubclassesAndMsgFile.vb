' Declares forty classes, DispText_1_setting to DispText_40_setting, that add nothing to
' DispText_setting, and MsgFile, which wraps a text-data handle. MsgFile opens the handle through
' FZ_FormBase.FZ_FormBase in its constructor, looks up strings by identifier in GetText, and
' closes the handle in Dispose. Callers should call Dispose when done, since Dispose is the only
' path shown that closes the handle.
Option Strict On
Option Explicit On

'********************************************************************************************
' Classes for DispText_n_Setting
'********************************************************************************************
Public Class DispText_1_setting
	Inherits DispText_setting
End Class
		
''' <summary>
''' Like DispText_1_setting, each numbered class inherits all behaviour unchanged and differs only
''' in its type name.
''' </summary>
Public Class DispText_2_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_3_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_4_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_5_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_6_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_7_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_8_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_9_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_10_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_11_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_12_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_13_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_14_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_15_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_16_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_17_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_18_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_19_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_20_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_21_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_22_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_23_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_24_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_25_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_26_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_27_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_28_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_29_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_30_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_31_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_32_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_33_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_34_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_35_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_36_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_37_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_38_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_39_setting
	Inherits DispText_setting
End Class
		
Public Class DispText_40_setting
	Inherits DispText_setting
End Class
		
		
		
		
'********************************************************************************************
' Message File Class
'********************************************************************************************
Public Class MsgFile
	Implements IDisposable
	
	''' <summary>
	''' IntPtr.Zero marks the closed or never-opened state, which both GetText and Destructor test
	''' before touching the library.
	''' </summary>
	Private handle As IntPtr = IntPtr.Zero ' Handle of Message File
	''' <summary>
	''' Becomes True after the first Dispose(Boolean), so later Dispose calls skip Destructor.
	''' </summary>
	Protected disposed As Boolean = False
	
	Public Sub New(ByVal msgFileName As String) ' Constructor
		' The returned handle is stored unchecked; if it is IntPtr.Zero, GetText returns empty
		' strings rather than calling the library.
		handle = FZ_FormBase.FZ_FormBase.OpenTextData(msgFileName, 0)
	End Sub
	
	Private Sub Destructor() ' Destructor
		' Guards against closing a handle that was never opened or is already closed.
		If handle = IntPtr.Zero Then Exit Sub
		FZ_FormBase.FZ_FormBase.CloseTextData(handle)
		' Clearing the handle makes any later GetText return "" instead of passing a released
		' handle to the library.
		handle = IntPtr.Zero
	End Sub
		
	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		' The disposing argument is not consulted, so both call paths release the handle the same
		' way.
		If Not Me.disposed Then Destructor()
		Me.disposed = True
	End Sub
	
	Public Overloads Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		' Tells the runtime that this object needs no finalization once the handle is closed.
		GC.SuppressFinalize(Me)
	End Sub
	
	' Member Functions
	Public Function GetText(ByVal textIdent As String) As String
		' For example, after Dispose, GetText with any identifier returns "" without calling the
		' library.
		If handle = IntPtr.Zero Then Return ""
		Return FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)
	End Function
	
End Class 'MsgFile
