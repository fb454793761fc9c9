' Dispatches the WM_PARALLELCOMMAND window message, whose wParam is a bit pattern, to the first
' component whose masked pattern matches. That handler can set a result, which is returned as the
' message result. If no component matches, the fixed code 2147483646 is returned instead. Hooking
' and registration follow the same userForm and OnFormLoad sequence as the other event components.
Imports System
Imports System.Runtime.InteropServices
Imports WndProcHooker

Public Class ParallelCommand
	Inherits System.ComponentModel.Component

	Public Delegate Sub ParallelCommandEventHandler(ByVal bitPattern As UInt32, ByRef result As Integer)

	Private Shared instance As ArrayList = New ArrayList()
	Public Sub New()
		instance.Add(Me)
	End Sub

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			instance.Remove(Me)
		End If
		MyBase.Dispose(disposing)
	End Sub


	Private Shared loadFlag As Boolean = False
	Public Shared Sub OnFormLoad()
		If instance.Count > 0 AndAlso Not _userForm Is Nothing Then
			_userFormHandle = _userForm.Handle
			Dim sample As ParallelCommand = instance(0)
			If sample.Site Is Nothing OrElse Not sample.Site.DesignMode = True Then
				AddEventWindow(SharedData.EVENT_PARALLELCOMMAND, _userFormHandle)
			End If
		End If
		loadFlag = True
	End Sub
	Private Shared _userForm As Form = Nothing
	Private Shared _userFormHandle As IntPtr = IntPtr.Zero
	Public Property userForm() As Form
		Get
			Return _userForm
		End Get
		Set(ByVal Value As Form)
			_userForm = Value
			If Me.Site Is Nothing OrElse Not Me.Site.DesignMode = True Then
				HookWndProc(_userForm, AddressOf OnParallelCommand, WM_PARALLELCOMMAND)
				If loadFlag Then
					_userFormHandle = _userForm.Handle
					AddEventWindow(SharedData.EVENT_PARALLELCOMMAND, _userFormHandle)
				End If
			End If
		End Set
	End Property
	''' <summary>
	''' Selects which bits of the incoming pattern take part in the comparison. bitCommand gives the
	''' value those selected bits must have.
	''' </summary>
	Private _bitMask As UInt32
	Public Property bitMask() As UInt32
		Get
			Return _bitMask
		End Get
		Set(ByVal Value As UInt32)
			_bitMask = Value
		End Set
	End Property
	Private _bitCommand As UInt32
	Public Property bitCommand() As UInt32
		Get
			Return _bitCommand
		End Get
		Set(ByVal Value As UInt32)
			_bitCommand = Value
		End Set
	End Property
	Public Event ParallelCommand As ParallelCommandEventHandler
	''' <summary>
	''' result starts at 0 and is passed by reference, so a handler's assignment becomes the return
	''' value.
	''' </summary>
	Private Function OnParallelCommand(ByVal hWnd As IntPtr, ByVal msg As UInt32, ByVal wParam As UInt32, ByVal lParam As Integer, ByRef handled As Boolean) As Integer
		Dim hit As Boolean = False
		Dim result As Integer = 0
		Dim sample As ParallelCommand
		For Each sample In instance
			' For example, with bitMask &HF0 and bitCommand &H30, wParam &H3A gives &H3A And &HF0
			' = &H30, which matches. Instances are tested in creation order, and Exit For stops at
			' the first match, so at most one handler runs.
			If (wParam And sample._bitMask) = sample._bitCommand Then
				sample.EventFunc(wParam, result)
				hit = True
				Exit For
			End If
		Next
		' When no instance matches, no event is raised and 2147483646 is returned.
		If Not hit Then
			handled = True
			Return 2147483646
		End If

		handled = True
		Return result
	End Function
	Private Sub EventFunc(ByVal bitPattern As UInt32, ByRef result As Integer)
		RaiseEvent ParallelCommand(bitPattern, result)
	End Sub
End Class
