' Forwards the WM_OPTIONEVENT window message to every live component as an OptionEvent carrying an
' event number and a parameter. The event number comes from wParam, reinterpreted as a signed
' value so it can be compared with the EventNo members. The parameter is lParam unchanged. Hooking
' and registration follow the same userForm and OnFormLoad sequence as the other event components.
Imports System
Imports System.Runtime.InteropServices
Imports WndProcHooker

Public Class OptionEvent
	Inherits System.ComponentModel.Component

	Public Delegate Sub OptionEventEventHandler(ByVal eventNo As Integer,ByVal parameter As Integer)

	''' <summary>
	''' Event numbers the controller raises itself. On a task (line) change, parameter is the line number.
	''' </summary>
	Public Enum EventNo
		ChangeTask = &H80000001
		ChangeTaskManage = &H80000002
		ChangeTaskWatch = &H80000003
		BubbleCheckResult = &H80000005
	End Enum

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
			Dim sample As OptionEvent = instance(0)
			If sample.Site Is Nothing OrElse Not sample.Site.DesignMode = True Then
				AddEventWindow(SharedData.EVENT_OPTIONEVENT, _userFormHandle)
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
				HookWndProc(_userForm, AddressOf OnOptionEvent, WM_OPTIONEVENT)
				If loadFlag Then
					_userFormHandle = _userForm.Handle
					AddEventWindow(SharedData.EVENT_OPTIONEVENT, _userFormHandle)
				End If
			End If
		End Set
	End Property
	Public Event OptionEvent As OptionEventEventHandler
	''' <summary>
	''' Every instance receives the same eventNo and parameter. The message is always reported as
	''' handled with result 0.
	''' </summary>
	Private Function OnOptionEvent(ByVal hWnd As IntPtr, ByVal msg As UInt32, ByVal wParam As UInt32, ByVal lParam As Integer, ByRef handled As Boolean) As Integer
		Dim sample As OptionEvent
		For Each sample In instance.ToArray()
			' Keeps the bit pattern rather than the numeric value. For example, wParam &H80000001
			' (2147483649 unsigned) becomes -2147483647, which equals EventNo.ChangeTask.
			Dim eventNo As System.Int32 = BitConverter.ToInt32(BitConverter.GetBytes(wParam), 0)
			Dim parameter As System.Int32 = lParam
			sample.EventFunc(eventNo, parameter)
		Next

		handled = True
		Return 0
	End Function
	Private Sub EventFunc(ByVal eventNo As Integer,ByVal parameter As Integer)
		RaiseEvent OptionEvent(eventNo,parameter)
	End Sub
End Class
